' Stands in for cspCareSupply.dll: the care-supply module (clsCareSupply, which the oriental screen only creates) and
' the national health insurance service's link (clsNhicInterface), a server that can't be had: a call shows what it
' was asked, with the arguments it got.
Imports pelnodexModCommon

Public Class clsCareSupply
End Class

Public Class clsNhicInterface
    Public Sub nhicInterfaceCall(useFlag As String, serviceCode As String, col1 As String, col2 As String, col3 As String, col4 As String,
                                 Optional col5 As String = "", Optional col6 As String = "", Optional col7 As String = "", Optional col8 As String = "",
                                 Optional col9 As String = "", Optional col10 As String = "", Optional tabFlag As String = "")
        ShowAsked("건강보험공단 연계 " & serviceCode, useFlag, col1, col2, col3, col4, tabFlag)
    End Sub
End Class
