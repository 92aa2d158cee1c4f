' A form that loads a user's hotkey records into a tab control, shows the records of a clicked tab
' in a list, and hands chosen records to a delegate supplied by the caller. Records go out in two
' arrays, first then second, either in bulk from the input button or one at a time on
' double-click.
Imports DevComponents.DotNetBar
Imports pelnodexModCommon
Imports pelnodexVarSetup

Public Class frmHotkeyList2

    Private ReadOnly dispSet As DisplaySettings = New DisplaySettings(Me)

    Private mUsrR As clsVarSetup.userRecord
    Private Hanbang As Boolean
    ''' <summary>
    ''' Must accept two HotkeyListRecord arrays, because DynamicInvoke checks the argument count and
    ''' types only at run time.
    ''' </summary>
    Private DlgSend As [Delegate]

    Public Sub New(mUsrR As clsVarSetup.userRecord, Hanbang As Boolean, DlgSend As [Delegate])

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.

        Me.mUsrR = mUsrR
        Me.Hanbang = Hanbang
        Me.DlgSend = DlgSend

    End Sub

    Friend Sub DisplaySettingLoad()
        Me.dispSet.Load(Settings.KindOfDisplay.hotkeyList2)
    End Sub

    Private Sub frmHotkeyList2_Load(sender As Object, e As EventArgs) Handles Me.Load
        HotkeyTab1.DataLoad(mUsrR.ID, Hanbang, True, Nothing)
        Hotkeylist1.Setting(Hanbang)
    End Sub

    Private Sub HotkeyTab1_ButtonClicked(Ys() As clsHotKey.HotkeyListRecord, Sk() As clsHotKey.HotkeyListRecord) Handles HotkeyTab1.ButtonClicked
        Hotkeylist1.ListLoad(Ys, Sk, True)
    End Sub

    Private Sub btnTop_입력_Click(sender As Object, e As EventArgs) Handles btnTop_입력.Click

        Dim Ys As List(Of clsHotKey.HotkeyListRecord) = Hotkeylist1.Get_ysList
        Dim Sk As List(Of clsHotKey.HotkeyListRecord) = Hotkeylist1.Get_skList

        ' The message appears only when both lists are empty; otherwise both arrays are sent, and
        ' an empty one goes as a zero-length array.
        If Ys.Count = 0 And Sk.Count = 0 Then
            Msg("체크박스를 선택하세요.", MessageBoxButtons.OK, MessageBoxIcon.Information, "")
            Exit Sub
        Else
            DlgSend.DynamicInvoke(Ys.ToArray, Sk.ToArray)
        End If

    End Sub

    Private Sub btnTop_종료_Click(sender As Object, e As EventArgs) Handles btnTop_종료.Click
        Me.Close()
    End Sub

    Private Sub Hotkeylist1_CellDoubleClicked(hotKeyR As clsHotKey.HotkeyListRecord) Handles Hotkeylist1.CellDoubleClicked

        Select Case hotKeyR.Gubun
            Case "약수가", "첩약"
                ' The unused slot is Nothing here, so the receiver must allow either array to be
                ' null.
                DlgSend.DynamicInvoke({hotKeyR}, Nothing)
            Case "상병"
                DlgSend.DynamicInvoke(Nothing, {hotKeyR})
            ' Any other Gubun value sends nothing.
            Case Else
                Return
        End Select

    End Sub

    Private Sub lnkDispSave_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkDispSave.LinkClicked
        dispSet.Save(Settings.KindOfDisplay.hotkeyList2)
    End Sub

    Private Sub lnkDispClear_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkDispClear.LinkClicked
        dispSet.Clear(Settings.KindOfDisplay.hotkeyList2)
    End Sub
End Class
