' Loads in-house print settings for each prescription category from comma-separated setup strings
' into shared InPrintSet instances. It also maps each instance to a two-digit category code. The
' constructor fills the injection, test, physical-therapy and radiology entries through
' SetSetting. Derived classes read the protected properties and pass one of them to GetGdGubun.
Imports pelnodexModCommon.modCommon
Public Class InPrintSettingBase
    Protected Property Yakguk As New InPrintSet
    Protected Property Jusa As New InPrintSet
    Protected Property Gumsa As New InPrintSet
    Protected Property Muli As New InPrintSet
    Protected Property Bang As New InPrintSet

    ''' <summary>
    ''' 처방전출력시 재저장여부
    ''' </summary>
    Protected Property 재저장원내출력 As Boolean

    Public Sub New()
        SetSetting(Jusa, WSREC.Setup45) '주사처방전
        SetSetting(Gumsa, WSREC.Setup46) '검사처방전
        SetSetting(Muli, WSREC.Setup47) '물리처방전
        SetSetting(Bang, WSREC.Setup48) '방사선처방전
        재저장원내출력 = WSREC.Setup40?.Split(",").get(4) = "Y"
    End Sub
    ''' <summary>
    ''' Fields are positional: 0 is the use flag ("Y" only), 1 is the kind code, 2 is the page count
    ''' read with Val, and 3 is the printer name. For example, "Y,2,1, Lab " gives Use True, Kind
    ''' Dot, Page 1 and PrinterName "Lab".
    ''' </summary>
    Private Sub SetSetting(setting As InPrintSet, setup As String)
        Dim arr As String() = setup?.Split(",")
        setting.Use = arr.get(0) = "Y"
        setting.Kind = (
                Function() As InPrintKind
                    Select Case arr.get(1)
                        Case "1"
                            Return InPrintKind.Roll
                        Case "2"
                            Return InPrintKind.Dot
                        Case "3"
                            Return InPrintKind.RollUSB
                        Case Else
                            Return InPrintKind.None
                    End Select
                End Function
            )()
        setting.Page = Val(arr.get(2))
        setting.PrinterName = arr.get(3)?.Trim()
    End Sub
    ''' <summary>
    ''' Compares with Equals in the fixed order below and returns the first match's code, or Nothing
    ''' when none match.
    ''' </summary>
    Protected Function GetGdGubun(setting As InPrintSet) As String
        If setting.Equals(Yakguk) Then
            Return "01"
        ElseIf setting.Equals(Jusa) Then
            Return "02"
        ElseIf setting.Equals(Gumsa) Then
            Return "03"
        ElseIf setting.Equals(Muli) Then
            Return "04"
        ElseIf setting.Equals(Bang) Then
            Return "05"
        Else
            Return Nothing
        End If

    End Function

End Class
