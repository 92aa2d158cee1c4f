' Shows two lists of hotkey records (Ys and Sk) in Hotkeylist1 and returns the user's choice to
' the caller through the delegate passed to the constructor. The constructor loads both lists and
' the saved display layout. The input button sends every checked record from both lists and closes
' the form. The links save or clear the display layout.
Imports pelnodexModCommon.modCommon
Public Class frmHotkeyList
    ReadOnly dispSet As New DisplaySettings(Me)
    ''' <summary>
    ''' DynamicInvoke passes two HotkeyListRecord arrays, Ys first and Sk second, so the caller's
    ''' delegate must take exactly those two parameters or the call throws.
    ''' </summary>
    Dim DlgSend As [Delegate] 'Sub 데이터 보내기
    Public Sub New(Hanbang As Boolean, Ys() As clsHotKey.HotkeyListRecord, Sk() As clsHotKey.HotkeyListRecord,
                   DlgSend As [Delegate])
        InitializeComponent()

        Hotkeylist1.Setting(Hanbang)
        Hotkeylist1.ListLoad(Ys, Sk, False)

        Me.DlgSend = DlgSend

        dispSet.Load(Settings.KindOfDisplay.hotkeyList)
    End Sub

    Private Sub btnTop_종료_Click(sender As Object, e As EventArgs) Handles btnTop_종료.Click
        Close()
    End Sub

    Private Sub btnTop_입력_Click(sender As Object, e As EventArgs) Handles btnTop_입력.Click
        Dim checkList = Hotkeylist1.Get_ysList
        Dim checkList2 = Hotkeylist1.Get_skList
        ' If either list has a checked item, both arrays are sent, and one of them may be empty.
        If checkList.Count = 0 And checkList2.Count = 0 Then
            Msg("체크박스를 선택하세요.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        DlgSend.DynamicInvoke(checkList.ToArray, checkList2.ToArray)
        Close()
    End Sub

    Private Sub Hotkeylist1_CellDoubleClicked(hotKeyR As clsHotKey.HotkeyListRecord) Handles Hotkeylist1.CellDoubleClicked
        Dim data = {hotKeyR}

        ' A double-click sends one record without closing the form; the other argument is empty,
        ' and other Gubun values are ignored.
        Select Case hotKeyR.Gubun
            Case "약수가", "첩약"
                DlgSend.DynamicInvoke(data, New clsHotKey.HotkeyListRecord() {})
            Case "상병"
                DlgSend.DynamicInvoke(New clsHotKey.HotkeyListRecord() {}, data)
        End Select
    End Sub

    Private Sub lnkDispSave_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkDispSave.LinkClicked
        dispSet.Save(Settings.KindOfDisplay.hotkeyList)
    End Sub

    Private Sub lnkDispClear_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkDispClear.LinkClicked
        dispSet.Clear(Settings.KindOfDisplay.hotkeyList)
    End Sub
End Class
