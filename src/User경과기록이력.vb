' The history list of the 경과기록 and 의사지시기록 tabs of 진료수정이력조회 (IRecord); kind says which.
Public Class User경과기록이력
    Inherits UserControl
    Implements IRecord

    Public Enum ProgressNoteKind
        경과기록
        의사지시기록
    End Enum

    Public Property kind As ProgressNoteKind
    Public Property Mf As frm진료수정이력조회 Implements IRecord.Mf

    Public Sub ListLoad() Implements IRecord.ListLoad
    End Sub

    Public Sub Print() Implements IRecord.Print
    End Sub
End Class
