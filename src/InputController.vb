' The history input panel of the consultation screens (Ctrl+Alt, the 검안결과/투석결과 button): a userInput laid
' over the screen at the place the screen gives. Show loads the chart and date's input, ShowToosuk the dialysis
' input kept under the visit's number (jr_auto). When the input is finished the panel hides and HistoryToText
' hands the text to the screen.
Imports pelnodexVarSetup.clsVarSetup

Public Class InputController
    Public Event HistoryToText(text As String)
    ReadOnly host As Control
    ReadOnly input As New userInput With {.Visible = False}

    Public Sub New(host As Control)
        Me.host = host
        input.historyToTextAction = Sub(text As String)
                                        input.Visible = False
                                        RaiseEvent HistoryToText(text)
                                    End Sub
    End Sub

    Public Sub Show(user As userRecord, chart As String, ymd As String, left As Integer, top As Integer, width As Integer, height As Integer, showHistoryTitle As Boolean)
        Place(left, top, width, height)
        input.DataLoad(user, chart, ymd, showHistoryTitle)
    End Sub

    Public Sub ShowToosuk(user As userRecord, jrAuto As Double, left As Integer, top As Integer, width As Integer, height As Integer, showHistoryTitle As Boolean)
        Place(left, top, width, height)
        input.DataLoad(user, "", CStr(jrAuto), showHistoryTitle)
    End Sub

    Private Sub Place(left As Integer, top As Integer, width As Integer, height As Integer)
        If input.Parent Is Nothing Then host.Controls.Add(input)
        input.Bounds = New Rectangle(left, top, width, height)
        input.Visible = True
        input.BringToFront()
    End Sub
End Class
