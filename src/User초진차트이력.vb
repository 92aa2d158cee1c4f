' The history list of the 진료수정이력조회 tab it sits on (IRecord).
Public Class User초진차트이력
    Inherits UserControl
    Implements IRecord

    Public Property Mf As frm진료수정이력조회 Implements IRecord.Mf

    Public Sub ListLoad() Implements IRecord.ListLoad
    End Sub

    Public Sub Print() Implements IRecord.Print
    End Sub
End Class
