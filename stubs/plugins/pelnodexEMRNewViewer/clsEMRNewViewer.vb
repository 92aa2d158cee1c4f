' Stands in for pelnodexEMRNewViewer.dll, the EMR forms module (a whole module of its own): each call shows what it
' was asked, with the arguments it got.
Imports pelnodexModCommon

Public Class clsEMRNewViewer
    Public Sub EMRFormList(ws As Object, wks As Object, con As Object, user As Object, chart As String, ymd As String, suname As String, sex As String,
                           age As String, bscode As String, kind As Integer, appPath As String, mode As Integer)
        ShowAsked("EMR 서식 목록", user, chart, ymd, suname, sex, age, bscode)
    End Sub

    Public Sub EMRFormSave(ws As Object, wks As Object, con As Object, saup As String, weibgu As String, chart As String, yuhyung As String, jinchal As String,
                           ymd As String, suname As String, sex As String, age As String, gaewol As String, bscode As String, ibymd As String, user As Object,
                           Optional form As String = "", Optional formName As String = "", Optional formData As String = "", Optional appPath As String = "",
                           Optional kind As String = "", Optional emrSignAuto As String = "")
        ShowAsked("EMR 서식 작성", user, saup, weibgu, chart, yuhyung, jinchal, ymd, suname, ibymd, emrSignAuto)
    End Sub

    ' The viewer of the patient's visit; isAuto (a patient opened on the screen): only a viewer already open follows him.
    Public Sub EMRViewerLoad(ws As Object, wks As Object, con As Object, user As Object, chart As String, ymd As String, weibgu As String, isAuto As Boolean)
        Dim open = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Text = "EMR 뷰어")
        If isAuto AndAlso open Is Nothing Then Return
        open?.Close()
        ShowAsked("EMR 뷰어", user, chart, ymd, weibgu, isAuto)
    End Sub

    Public Sub EMRFieldList(user As Object, ymd As String)
        ShowAsked("EMR 필드 목록", user, ymd)
    End Sub
End Class
