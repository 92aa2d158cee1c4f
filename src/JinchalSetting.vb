Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon

' Which side the consultation screens put their right-hand panel on.
Public Enum 화면디스플레이
    왼쪽 = 0
    오른쪽 = 1
End Enum

' The consultation screens' own settings panel: one value per user and screen in cs2002.jinchalsetting,
' read by SettingLoad and written by its 저장 button.
Public Class JinchalSetting
    Inherits UserControl

    Public Enum Setting_Kind
        신진료실
        구진료실
        한방신진료실
    End Enum

    Public Property SettingKind As Setting_Kind
    ''' <summary>
    ''' Index 0 is 진료일 이전 and 1 is 전체, and the index itself is saved under 과거내역조회. Unlike the other
    ''' controls, this one is Public.
    ''' </summary>
    Public ReadOnly cmbHistorySet As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    Private ReadOnly cmbDisplay As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    ''' <summary>
    ''' Minimum stays at its default of 0, so the range is 0 to 9. SettingLoad clamps saved values
    ''' into this range because setting Value outside it throws.
    ''' </summary>
    Private ReadOnly num주요증상탭 As New NumericUpDown With {.Maximum = 9}
    ''' <summary>
    ''' Keyed by the text in checkNames. That same text is the checkbox label, the jst_key written
    ''' to the table and the key Flag looks up.
    ''' </summary>
    Private ReadOnly checks As New Dictionary(Of String, CheckBox)
    Private ReadOnly btnSave As New Button With {.Text = "저장", .Dock = DockStyle.Bottom}
    ''' <summary>
    ''' SettingLoad fills these and SettingSave uses them. Until SettingLoad runs both are "", so
    ''' saving before a load writes rows under an empty id and screen name.
    ''' </summary>
    Private userId As String = "", pgName As String = ""

    ''' <summary>
    ''' The order here is the order on the panel. Renaming an entry changes its stored key, so rows
    ''' saved under the old text no longer load into it.
    ''' </summary>
    Private Shared ReadOnly checkNames As String() = {"수동음성호출", "외래재저장리뷰", "CCHotkey", "상병입력후포커스하단", "약수가조회시지참약제외",
        "외래환자소리알림설정", "음성호출기본설정_호출안함", "입원기본사용", "저장시현재일", "처방내역하단탭깜빡임", "협의진찰확인메세지표시"}

    Public Sub New()
        Dim flow As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .FlowDirection = FlowDirection.TopDown, .WrapContents = False, .AutoScroll = True}
        flow.Controls.Add(New Label With {.Text = "화면 디스플레이", .AutoSize = True})
        cmbDisplay.Items.AddRange({"왼쪽", "오른쪽"})
        cmbDisplay.SelectedIndex = 0
        flow.Controls.Add(cmbDisplay)
        flow.Controls.Add(New Label With {.Text = "과거내역 조회", .AutoSize = True})
        cmbHistorySet.Items.AddRange({"진료일 이전", "전체"})
        cmbHistorySet.SelectedIndex = 0
        flow.Controls.Add(cmbHistorySet)
        flow.Controls.Add(New Label With {.Text = "주요증상 기본탭", .AutoSize = True})
        flow.Controls.Add(num주요증상탭)
        For Each n As String In checkNames
            Dim chk As New CheckBox With {.Text = n, .AutoSize = True}
            checks(n) = chk
            flow.Controls.Add(chk)
        Next
        ' The Fill panel is added before the bottom-docked button. Docking then places the button
        ' first, and the panel takes the space that is left.
        Controls.Add(flow)
        Controls.Add(btnSave)
        AddHandler btnSave.Click, Sub() SettingSave()
    End Sub

    ' Reads the user's values for the screen; a value never saved keeps its default.
    Public Sub SettingLoad(id As String, pgName As String, mySet As Object)
        ' & "" turns Nothing into "", so neither the query nor later saves get a Nothing id or
        ' screen name.
        userId = id & "" : Me.pgName = pgName & ""
        Dim dt As DataTable = My_SELECT(myCon, "SELECT jst_key, jst_value FROM jinchalsetting WHERE jst_id = @id AND jst_pgname = @pg", WSREC.DBDir,
                                        New MySqlParameter("@id", userId), New MySqlParameter("@pg", Me.pgName))
        ' Rows whose key is neither a checkbox nor one of the three named settings are skipped.
        For Each r As DataRow In dt.Rows
            Dim k As String = r(0) & "", v As String = r(1) & ""
            If checks.ContainsKey(k) Then
                ' Only "Y" checks the box; "N", empty or any other text unchecks it.
                checks(k).Checked = v = "Y"
            ElseIf k = "화면디스플레이" Then
                ' Only a value of 1 picks 오른쪽: "1" gives index 1, while "", "0" or "2" give index
                ' 0.
                cmbDisplay.SelectedIndex = If(Val(v) = 1, 1, 0)
            ElseIf k = "과거내역조회" Then
                cmbHistorySet.SelectedIndex = If(Val(v) = 1, 1, 0)
            ElseIf k = "주요증상기본탭설정" Then
                ' The value is clamped to the control's range: "12" gives 9, "-3" gives 0, text
                ' gives 0 through Val, and "2.6" rounds to 3 through CInt.
                num주요증상탭.Value = Math.Min(Math.Max(CInt(Val(v)), 0), 9)
            End If
        Next
    End Sub

    Private Sub SettingSave()
        ' The combo boxes are saved as their index and the tab as its number, so 오른쪽 with tab 4
        ' saves "1" and "4".
        Dim values As New Dictionary(Of String, String) From {{"화면디스플레이", CStr(cmbDisplay.SelectedIndex)}, {"과거내역조회", CStr(cmbHistorySet.SelectedIndex)},
                                                             {"주요증상기본탭설정", CStr(num주요증상탭.Value)}}
        For Each kv In checks
            values(kv.Key) = If(kv.Value.Checked, "Y", "N")
        Next
        For Each kv In values
            ' Each key is written with its own statement. If one write throws, the keys written
            ' before it stay and the message is not shown.
            DpExecute(myCon, "REPLACE INTO jinchalsetting (jst_id, jst_pgname, jst_key, jst_value) VALUES (@id, @pg, @k, @v)",
                      New With {.id = userId, .pg = pgName, .k = kv.Key, .v = kv.Value}, WSREC.DBDir)
        Next
        Msg("저장되었습니다.")
    End Sub

    Private Function Flag(name As String) As Boolean
        ' The name must be one of checkNames, or the dictionary throws KeyNotFoundException.
        Return checks(name).Checked
    End Function

    Public ReadOnly Property prop화면디스플레이 As 화면디스플레이
        Get
            ' The combo items are in the same order as the enum values, so index 0 maps to 왼쪽 and
            ' index 1 to 오른쪽.
            Return CType(cmbDisplay.SelectedIndex, 화면디스플레이)
        End Get
    End Property
    Public ReadOnly Property Prop주요증상기본탭설정 As Integer
        Get
            Return CInt(num주요증상탭.Value)
        End Get
    End Property
    Public ReadOnly Property Prop수동음성호출 As Boolean
        Get
            Return Flag("수동음성호출")
        End Get
    End Property
    Public ReadOnly Property Prop외래재저장리뷰 As Boolean
        Get
            Return Flag("외래재저장리뷰")
        End Get
    End Property
    Public ReadOnly Property propCCHotkey As Boolean
        Get
            Return Flag("CCHotkey")
        End Get
    End Property
    Public ReadOnly Property prop상병입력후포커스하단 As Boolean
        Get
            Return Flag("상병입력후포커스하단")
        End Get
    End Property
    Public ReadOnly Property prop약수가조회시지참약제외 As Boolean
        Get
            Return Flag("약수가조회시지참약제외")
        End Get
    End Property
    Public ReadOnly Property prop외래환자소리알림설정 As Boolean
        Get
            Return Flag("외래환자소리알림설정")
        End Get
    End Property
    Public ReadOnly Property prop음성호출기본설정_호출안함 As Boolean
        Get
            Return Flag("음성호출기본설정_호출안함")
        End Get
    End Property
    Public ReadOnly Property prop입원기본사용 As Boolean
        Get
            Return Flag("입원기본사용")
        End Get
    End Property
    Public ReadOnly Property prop저장시현재일 As Boolean
        Get
            Return Flag("저장시현재일")
        End Get
    End Property
    Public ReadOnly Property prop처방내역하단탭깜빡임 As Boolean
        Get
            Return Flag("처방내역하단탭깜빡임")
        End Get
    End Property
    Public ReadOnly Property prop협의진찰확인메세지표시 As Boolean
        Get
            Return Flag("협의진찰확인메세지표시")
        End Get
    End Property
End Class
