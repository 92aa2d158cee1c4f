' Stands in for cspHiraEFormIntf.dll, the links to the review agency's and the insurance service's electronic forms
' (servers that can't be had): each call shows what it was asked, with the arguments it got.
Imports pelnodexModCommon

Public Class cls일차의료만성질환
    Public Sub 일차의료만성질환대상자등록(saup As String, chart As String, ymd As String, suname As String, birthDay As String, user As Object)
        ShowAsked("일차의료 만성질환 대상자등록", user, saup, chart, ymd, suname, birthDay)
    End Sub

    Public Sub 일차의료만성질환화면호출(menuID As String, saup As String, chart As String, ymd As String, suname As String, birthDay As String, jumin As String, user As Object)
        ShowAsked("일차의료 만성질환 " & menuID, user, saup, chart, ymd, suname, birthDay)
    End Sub
End Class

Public Class cls진료의뢰회송시범사업
    Public Sub 송신리스트(saup As String, user As Object)
        ShowAsked("진료의뢰회송 송신리스트", user, saup)
    End Sub
End Class

' The health information exchange (진료정보교류): the patient's consent (or its withdrawal) and the referral documents
' (kind 1 referral, 2 return, 4 record summary).
Public Class cls진료정보교류
    Public Sub 동의서작성(withdraw As Boolean, saup As String, chart As String, ymd As String, user As Object)
        ShowAsked(If(withdraw, "진료정보교류 철회서작성", "진료정보교류 동의서작성"), user, saup, chart, ymd)
    End Sub

    Public Sub 의뢰서작성(kind As String, saup As String, chart As String, ymd As String, jinchal As String, user As Object)
        ShowAsked("진료정보교류 문서작성 " & kind, user, saup, chart, ymd, jinchal)
    End Sub
End Class
