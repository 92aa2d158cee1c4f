' Shows hotkey buttons grouped into tabs and hands the records behind a pressed button to the
' host. DataLoad reads the hotkey table for one ID and Hanbang flag. ControlAdd turns each row
' into either a tab with its own flow panel or a button placed in the panel of the same TabName. A
' click or right-click looks up the button's hotkeylist rows and splits them into Ys and Sk
' arrays. Those arrays go out through ButtonClicked, either directly or from the frmHotkeyList
' dialog through a DlgSend delegate.
Option Explicit On
Imports DevComponents.DotNetBar
Imports System.Windows.Forms
Imports pelnodexModCommon
Public Class hotkeyTab
    Public Event ButtonClicked(Ys() As clsHotKey.HotkeyListRecord, Sk() As clsHotKey.HotkeyListRecord)
    ''' <summary>
    ''' False while DataLoad rebuilds the tabs, so tab-change events fired during the rebuild do not
    ''' run TabSelect.
    ''' </summary>
    Private DataLoadChk As Boolean = False
    Private ID As String
    Private Hanbang As Boolean
    Private SubForm As Boolean
    ''' <summary>
    ''' Set when a Click lookup finds no records, so the next Click or MouseUp handler clears the
    ''' flag and skips its own lookup and message.
    ''' </summary>
    Private NoCount As Boolean = False
    Public Delegate Sub DlgSend(Ys() As clsHotKey.HotkeyListRecord, Sk() As clsHotKey.HotkeyListRecord)
    Sub New()
        InitializeComponent()
        tab.Tabs.Clear()
        tab.MultiLinePanelAlignSelectedTab = False

    End Sub
    ''' <summary>
    ''' Doubles backslashes and single quotes so the value can sit inside a single-quoted SQL
    ''' literal; for example, O'Neil becomes O''Neil.
    ''' </summary>
    Private Shared Function SqlText(value As String) As String
        Return Replace(Replace(value, "\", "\\"), "'", "''")
    End Function
    ''' <summary>
    ''' Calling it again discards all tabs and panels and rebuilds them from the database.
    ''' </summary>
    Public Sub DataLoad(ID As String, Hanbang As Boolean, Optional SubForm As Boolean = False, Optional SearchText As String = Nothing)
        Call TableCreate(myCon, "", WSREC.DBDir, "hotkey")
        Call TableCreate(myCon, "", WSREC.DBDir, "hotkeylist")

        SuspendLayout()
        Me.ID = ID
        Me.Hanbang = Hanbang
        Me.SubForm = SubForm
        tab.Tabs.Clear()
        pnl.Controls.Clear()
        DataLoadChk = False
        Dim Sql As String, sqlWhere As String
        sqlWhere = Nothing
        ' In search mode, one tab is made whose TabName is the search text without spaces, and
        ' every matching button is put in its panel. The LIKE filter requires a non-empty button
        ' text, so tab-header rows are not read and no second tab is created.
        If SearchText <> "" Then
            Dim HotR As New clsHotKey.HotkeyRecord
            HotR.Tab = "검색: " & SearchText
            HotR.TabName = Replace(SearchText, " ", "")
            Call ControlAdd(HotR)
            sqlWhere = " AND hot_tab <> '' "
            sqlWhere = sqlWhere & " AND hot_button LIKE '%" & SqlText(SearchText) & "%' "
        End If
        Sql = " SELECT * FROM hotkey "
        Sql = Sql & " WHERE hot_id = '" & SqlText(Me.ID) & "' "
        Sql = Sql & " AND hot_hanbang = '" & If(Me.Hanbang, "1", "0") & "' "
        Sql = Sql & sqlWhere
        Sql = Sql & " ORDER BY hot_gubun, hot_seq, hot_tab, hot_button "
        Dim dt As DataTable = Nothing
        dt = My_SELECT(myCon, Sql, WSREC.DBDir)
        If dt.Rows.Count > 0 Then
            For Each dr As DataRow In dt.Rows
                Dim HotR As clsHotKey.HotkeyRecord = clsHotKey.Hotkey_Read(dr)
                ' Outside search mode, a row's own Tab decides which panel its button joins.
                HotR.TabName = If(SearchText = "", HotR.Tab, Replace(SearchText, " ", ""))
                Call ControlAdd(HotR)
            Next
        End If
        dt.Dispose()
        ' Runs once after the rebuild so that only the selected tab's panel is visible.
        Call TabSelect()
        DataLoadChk = True
        ResumeLayout()
    End Sub
    ''' <summary>
    ''' A row with an empty Button makes a tab and a matching panel. A row with a Button is added to
    ''' the panel named "pnl" &amp; TabName, or silently skipped if that panel does not exist yet.
    ''' Rows with an empty TabName are ignored.
    ''' </summary>
    Private Sub ControlAdd(HotR As clsHotKey.HotkeyRecord)
        If HotR.TabName <> "" Then
            If HotR.Button = "" Then
                Dim newTabItem As New TabItem With {
                    .Name = "tab" & HotR.TabName,
                    .Text = HotR.Tab
                    }
                Dim pnlTab As New myflowPanel With {
                .Name = "pnl" & HotR.TabName
                }
                tab.Tabs.Add(newTabItem)
                pnl.Controls.Add(pnlTab)
                pnlTab.Dock = DockStyle.Fill
            Else
                Dim ForeColor As System.Drawing.Color = ColorFromArgb_Str(HotR.ForeColor)
                Dim BackColor As System.Drawing.Color = ColorFromArgb_Str(HotR.BackColor)
                Dim pnlTab As myflowPanel = pnl.Controls("pnl" & HotR.TabName)
                If Not pnlTab Is Nothing Then
                    Dim btn As New myButton With {
                            .Text = HotR.Button,
                            .hotR = HotR,
                            .ForeColor = ForeColor,
                            .BackColor = BackColor
                            }
                    btn.Margin = New Padding(1, 1, 1, 0)
                    pnlTab.Controls.Add(btn)
                    AddHandler btn.Click, AddressOf Event_Click
                    AddHandler btn.MouseUp, AddressOf Event_MouseUp
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Rows are read in hotl_seq order. Rows with the first Gubun value go to Sk, the other two
    ''' listed values go to Ys, and any other Gubun is dropped.
    ''' </summary>
    Private Sub GetList_HotKeyList(tab As String, button As String, ByRef Ys As List(Of clsHotKey.HotkeyListRecord), Sk As List(Of clsHotKey.HotkeyListRecord))
        Dim Sql As String
        Sql = " SELECT * FROM hotkeylist "
        Sql = Sql & " WHERE hotl_id = '" & SqlText(Me.ID) & "' "
        Sql = Sql & " AND hotl_tab = '" & SqlText(tab) & "' "
        Sql = Sql & " AND hotl_button = '" & SqlText(button) & "' "
        Sql = Sql & " AND hotl_hanbang = '" & If(Me.Hanbang, "1", "0") & "' "
        Sql = Sql & " ORDER BY hotl_seq "
        Dim dt As DataTable = Nothing
        dt = My_SELECT(myCon, Sql, WSREC.DBDir)
        If dt.Rows.Count > 0 Then
            For Each dr As DataRow In dt.Rows
                Dim r As clsHotKey.HotkeyListRecord = clsHotKey.HotkeyList_Read(dr)
                Select Case r.Gubun
                    Case "상병"
                        Sk.Add(r)
                    Case "약수가", "첩약"
                        Ys.Add(r)
                End Select
            Next
        End If
        dt.Dispose()

    End Sub
    ''' <summary>
    ''' Does nothing on a sub-form. Otherwise it looks the records up on every mouse release but
    ''' opens the list dialog only for the right button, since a right-click does not raise Click.
    ''' </summary>
    Private Sub Event_MouseUp(sender As Object, e As MouseEventArgs)
        If SubForm Then NoCount = False : Exit Sub
        If NoCount Then NoCount = False : Exit Sub
        Dim ysArr() As clsHotKey.HotkeyListRecord = Nothing
        Dim skArr() As clsHotKey.HotkeyListRecord = Nothing
        Dim Ret = GetArray_Ys_Sk(sender, ysArr, skArr)
        If Ret = False Then Exit Sub
        If e.Button = MouseButtons.Right Then
            Call ShowHotKeyList(ysArr, skArr)
        End If
    End Sub
    Private Sub ShowHotKeyList(ysArr() As clsHotKey.HotkeyListRecord, skArr() As clsHotKey.HotkeyListRecord)
        Dim dlg As New DlgSend(AddressOf RaiseEvent_Send)
        Dim frm As New frmHotkeyList(Me.Hanbang, ysArr, skArr, dlg)
        frm.ShowDialog()
    End Sub
    Private Sub Event_Click(sender As Object, e As EventArgs)
        Dim btn As myButton = sender
        Dim ysArr() As clsHotKey.HotkeyListRecord = Nothing
        Dim skArr() As clsHotKey.HotkeyListRecord = Nothing
        ' Returning here consumes a pending NoCount set by the previous empty lookup.
        If NoCount Then NoCount = False : Exit Sub
        Dim Ret = GetArray_Ys_Sk(sender, ysArr, skArr)
        If Ret = False Then NoCount = True : Exit Sub
        ' A button whose Details is "1" opens the list dialog, and the dialog raises ButtonClicked
        ' later through the delegate; other buttons raise it at once.
        If btn.hotR.Details = "1" Then
            Call ShowHotKeyList(ysArr, skArr)
        Else
            RaiseEvent ButtonClicked(ysArr, skArr)
        End If
    End Sub
    ''' <summary>
    ''' Returns False and shows a message when both lists are empty. In that case the ByRef arrays
    ''' stay Nothing.
    ''' </summary>
    Private Function GetArray_Ys_Sk(sender As Object, ByRef ysArr() As clsHotKey.HotkeyListRecord, ByRef skArr() As clsHotKey.HotkeyListRecord)
        Dim btn As myButton = CType(sender, myButton)
        Dim Ys As New List(Of clsHotKey.HotkeyListRecord)
        Dim Sk As New List(Of clsHotKey.HotkeyListRecord)
        Call GetList_HotKeyList(btn.hotR.Tab, btn.hotR.Button, Ys, Sk)
        If Ys.Count = 0 AndAlso Sk.Count = 0 Then
            Call Msg("등록된 상병 또는 약수가 정보가 없습니다.", MessageBoxButtons.OK, 1, "")
            Return False
        End If
        ysArr = Ys.ToArray()
        skArr = Sk.ToArray()
        Return True
    End Function
    Private Sub RaiseEvent_Send(Ys() As clsHotKey.HotkeyListRecord, Sk() As clsHotKey.HotkeyListRecord)
        RaiseEvent ButtonClicked(Ys, Sk)
    End Sub
    Private Sub tab_SelectedTabChanged(sender As Object, e As TabStripTabChangedEventArgs) Handles tab.SelectedTabChanged
        If DataLoadChk = False Then Exit Sub
        Call TabSelect()
    End Sub
    Private Sub TabSelect()
        If tab.Tabs.Count = 0 Then Exit Sub
        ' Drops the three-character "tab" prefix from the tab's name; for example, "tabABC" gives
        ' "ABC", which maps to panel "pnlABC".
        Dim TabName As String = Mid(tab.SelectedTab.Name, 4)
        Dim pnlName As String = "pnl" & TabName
        ' Every control in pnl is cast to Panel; myflowPanel qualifies because FlowLayoutPanel
        ' derives from Panel.
        For Each ctrl As Panel In pnl.Controls
            ctrl.Visible = If(ctrl.Name = pnlName, True, False)
        Next
    End Sub

End Class

Friend Class myflowPanel
    Inherits FlowLayoutPanel
    Public Sub New()
        MyBase.New()
        Me.BackColor = Color.White
        Me.AutoScroll = True
    End Sub
End Class

''' <summary>
''' A flat, fixed 87×25 button that carries the hotkey record it was built from, so the click
''' handlers can read its Tab, Button and Details.
''' </summary>
Friend Class myButton
    Inherits Button
    Public Property hotR As clsHotKey.HotkeyRecord
    Public Sub New()
        MyBase.New()
        MyBase.FlatStyle = FlatStyle.Flat
        MyBase.Size = New Size(87, 25)
        MyBase.Font = New Font("돋움", 9.0!)
    End Sub
End Class
