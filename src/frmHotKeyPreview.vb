' Previews the hotkey lists stored in the hotkeylist table, read-only. On load the tab combo is
' filled, then the button combo for the current tab, and the rows for the current ID, tab, button
' and 한방/양방 flag are loaded into two sheets: prescriptions (약수가 and 첩약) go to spr약수가 and diagnoses
' (상병) go to DiagnosisSpread. Changing the tab clears both sheets and rebuilds the button list.
' Changing the button reloads the rows. The shared fields ID, hotTab, hotButton and Hanbang drive
' every query.
Imports DevExpress.XtraEditors
Imports FarPoint.Win
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread
Imports pelnodexCalculateStructure.clsCalculateStructure
Imports pelnodexModCommon.modDataSeek
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon.clsHotKey
Imports pelnodexModComSpread.modComSpread
Imports pelnodexModCommon.modCommon

Public Class frmHotKeyPreview
    ''' <summary>
    ''' These are set by the caller before the form loads. hotTab and hotButton are then overwritten
    ''' by the combo handlers.
    ''' </summary>
    Friend ID As String
    Friend hotTab As String
    Friend hotButton As String
    ''' <summary>
    ''' This is true only when Hanbang is exactly "1". Column visibility and event wiring depend on
    ''' it.
    ''' </summary>
    Public ReadOnly Property HanbangBool As Boolean
        Get
            Return Me.Hanbang = "1"
        End Get
    End Property
    Friend Hanbang As String
    Private ReadOnly Property Sv As FarPoint.Win.Spread.SheetView
        Get
            Return DiagnosisSpread.Sheets(0)
        End Get
    End Property
    Private ReadOnly Property Sv1 As FarPoint.Win.Spread.SheetView
        Get
            Return spr약수가.Sheets(0)
        End Get
    End Property
    ''' <summary>
    ''' This is created once in SetSpreadEvent. It attaches code-search behaviour to the
    ''' prescription sheet.
    ''' </summary>
    Private WithEvents SprEvent As Event_SpreadCodeSearch
    ''' <param name="Hanbang">0 : 양방, 1 : 한방</param>
    Public Sub New(Hanbang As String)


        InitializeComponent()
        Call pelnodexModComSpread.modComSpread.SpreadSetCursor(Me)
        ' Hanbang must be assigned before the two calls below, because both read HanbangBool.
        Me.Hanbang = Hanbang

        SetVisibleSpread()
        SetSpreadEvent()
    End Sub
    ''' <summary>
    ''' 최초 화면로드시 탭 콤보박스 세팅
    ''' </summary>
    Private Sub SetComboTab()
        cmbTab.Properties.Items.Clear()

        ' Records with an empty Button are treated as tab entries. Only those fill the tab combo.
        Dim HotKeyRecords As List(Of HotkeyRecord) = GetHotkeyList(ID, Hanbang, "")
        For Each hotkeyRec In HotKeyRecords
            If hotkeyRec.Button = "" Then
                cmbTab.Properties.Items.Add(hotkeyRec.Tab)
            End If
        Next

        ' This reselects the caller's hotTab if it exists in the list. Assigning SelectedItem may
        ' raise cmbTab_SelectedValueChanged.
        For i As Integer = 0 To cmbTab.Properties.Items.Count - 1
            If hotTab = cmbTab.Properties.Items(i) Then
                Me.cmbTab.SelectedItem = hotTab
            End If
        Next
    End Sub
    ''' <summary>
    ''' 탭 선택시 버튼 콤보박스 세팅
    ''' </summary>
    Private Sub SetComboButton(hotTab As String)
        ' The previous button is captured first. Clearing the items and text can raise
        ' cmbButton_SelectedValueChanged, which overwrites hotButton.
        Dim prevButton As String = hotButton
        cmbButton.Properties.Items.Clear()
        Me.cmbButton.Text = ""
        Dim HotKeyRecords As List(Of HotkeyRecord) = GetHotkeyList(ID, Hanbang, hotTab)
        For Each hotkeyRec In HotKeyRecords
            ' Only records that have a button name become button choices for this tab.
            If hotkeyRec.Button <> "" Then
                cmbButton.Properties.Items.Add(hotkeyRec.Button)
            End If
        Next

        For i As Integer = 0 To cmbButton.Properties.Items.Count - 1
            If prevButton = cmbButton.Properties.Items(i) Then
                Me.cmbButton.SelectedItem = prevButton
            End If
        Next
    End Sub
    ''' <summary>
    ''' 초기화
    ''' </summary>
    Private Sub InitSpr()
        Sv.RowCount = 0
        Sv1.RowCount = 0
    End Sub
    ''' <summary>
    ''' 한방/양방 숨기기
    ''' </summary>
    Private Sub SetVisibleSpread()
        With Sv1
            ' Column ranges are taken from the sheet's column order. 침술 through 혈3 and 준용산술 appear
            ' only for 한방, and 1회용량 through 1일최대사용량 appear only for 양방.
            .Columns(.Columns("침술").Index, .Columns("혈3").Index).Visible = HanbangBool
            .Columns(.Columns("1회용량").Index, .Columns("1일최대사용량").Index).Visible = Not HanbangBool
            .Columns(.Columns("준용산술").Index).Visible = HanbangBool
        End With
    End Sub
    ''' <summary>
    ''' 스프레드 이벤트
    ''' </summary>
    Private Sub SetSpreadEvent()
        Me.SprEvent = New pelnodexModCommon.Event_SpreadCodeSearch(Me.spr약수가, 0)
        Me.SprEvent.SetEvent_Gu(Sv1.Columns("G").Index)
        Me.SprEvent.SetEvent_Yewe(Sv1.Columns("예").Index, HanbangBool)
        ' Acupoint and acupuncture search events are wired only in 한방 mode, where those columns
        ' are visible.
        If HanbangBool Then
            SprEvent.SetEvent_Hyul({Sv1.Columns("혈1").Index, Sv1.Columns("혈2").Index, Sv1.Columns("혈3").Index}, Sv1.Columns("코드").Index)
            SprEvent.SetEvent_Chim(Sv1.Columns("침술").Index, Sv1.Columns("코드").Index)
        End If
    End Sub
    ''' <summary>
    ''' SQL 문자열 값 이스케이프
    ''' </summary>
    Private Shared Function SqlText(value As String) As String
        ' A Nothing value becomes an empty string before escaping. This lets each value be
        ' embedded inside the quoted SQL literals below.
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(value, ""))
    End Function
    ''' <summary>
    ''' 핫키리스트 불러오기
    ''' </summary>
    Private Sub ListLoad()
        Dim sql As String
        Dim dt As DataTable
        Dim row As Integer
        Dim i As Integer

        sql = $" SELECT * FROM hotkeylist 
             WHERE hotl_id = '{SqlText(ID)}' 
             AND hotl_tab = '{SqlText(hotTab)}'
             AND hotl_button = '{SqlText(hotButton)}'
             AND hotl_hanbang = '{If(Hanbang, "1", "0")}' "
        ' One query fetches all rows for the selection. The in-memory filters below then split
        ' them between the two sheets.
        dt = My_SELECT(myCon, sql, WSREC.DBDir)

        ' With no rows, both sheets stay as InitSpr left them.
        If dt.Rows.Count = 0 Then
            Exit Sub
        End If

        row = -1
        ' Rows are placed in hotl_seq order. The sheet grows 50 rows at a time when the counter
        ' reaches RowCount.
        For Each dr As DataRow In dt.Select("hotl_gubun = '약수가' OR hotl_gubun = '첩약' ", "hotl_seq")
            With Sv1
                Dim rec As HotkeyListRecord = HotkeyList_Read(dr)
                row += 1
                If row >= .RowCount Then
                    .RowCount += 50
                End If

                If rec.Gubun = "첩약" Then
                    InputHCheop(row, rec.Code, rec.Myung)
                Else
                    SetSheetViewValues(row, New jyRecord() With {.ysCode = rec.Code, .Myung = rec.Myung, .Gu = rec.Gu, .Wecode = rec.weCode, .Ilto = rec.ilto, .Haesu = rec.Haesu, .Chongto = rec.Chongto, .Yongbup = rec.Yongbup, .Chamgo = rec.Chamgo, .Chim = rec.Chim, .Hyul1 = rec.Hyul1, .Hyul2 = rec.Hyul2, .Hyul3 = rec.Hyul3, .JunyongMyung = rec.Junyong})
                End If
            End With
        Next
        ' This trims the padding left by the 50-row growth. For example, 3 records grow RowCount
        ' to 50, and it is cut back to 3.
        Sv1.RowCount = Sv1.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1

        row = -1
        For Each dr As DataRow In dt.Select("hotl_gubun = '상병' ", "hotl_seq")
            With Sv
                Dim rec As HotkeyListRecord = HotkeyList_Read(dr)
                row += 1
                If row >= .RowCount Then
                    .RowCount += 10
                End If
                ' Diagnosis codes longer than three characters get a dot after the third
                ' character. "J0390" becomes "J03.90", while "J03" stays unchanged.
                CellX(Sv, row, "코드").Value = If(Len(rec.Code) > 3, Microsoft.VisualBasic.Left(rec.Code, 3) & "." & Mid(rec.Code, 4), rec.Code)
                CellX(Sv, row, "명칭").Value = rec.Myung
                CellX(Sv, row, .Columns("영문명칭").Index).Value = rec.EngMyung
            End With
        Next
        ' This trims the 10-row growth padding on the diagnosis sheet the same way.
        Sv.RowCount = Sv.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1

    End Sub
    ''' <summary>
    ''' A 첩약 row holds only the code and name. It is locked and coloured so it stands apart from
    ''' ordinary prescription rows.
    ''' </summary>
    Private Sub InputHCheop(row As Integer, code As String, myung As String)
        Sv1.Rows(row).Locked = True
        Sv1.Rows(row).ForeColor = ClickColor.HCheopHotkeyColor
        CellX(Sv1, row, "코드").Value = code
        CellX(Sv1, row, "명칭").Value = myung
        CellX(Sv1, row, "Type").Value = "첩약"


    End Sub
    Private Sub SetSheetViewValues(row As Integer, jy As jyRecord)

        With Me.Sv1
            .Cells(row, .Columns("코드").Index).Value = jy.ysCode
            .Cells(row, .Columns("명칭").Index).Value = jy.Myung
            .Cells(row, .Columns("G").Index).Value = jy.Gu
            .Cells(row, .Columns("예").Index).Value = jy.Wecode
            .Cells(row, .Columns("일투").Index).Value = jy.Ilto
            ' A zero or negative count is shown as 1. The same rule applies to the total on the
            ' next line.
            .Cells(row, .Columns("D").Index).Value = If(jy.Haesu <= 0, 1, jy.Haesu)
            .Cells(row, .Columns("총").Index).Value = If(jy.Chongto <= 0, 1, jy.Chongto)
            .Cells(row, .Columns("용법").Index).Value = jy.Yongbup
            .Cells(row, .Columns("참고사항").Index).Value = jy.Chamgo
            ' Acupuncture and acupoint cells are filled only in 한방 mode. Each acupoint code is
            ' kept in the cell Tag, while the cell shows the name looked up for it.
            If Hanbang Then
                .Cells(row, .Columns("침술").Index).Value = jy.Chim
                .Cells(row, .Columns("혈1").Index).Tag = jy.Hyul1
                .Cells(row, .Columns("혈2").Index).Tag = jy.Hyul2
                .Cells(row, .Columns("혈3").Index).Tag = jy.Hyul3
                .Cells(row, .Columns("혈1").Index).Value = hyulNameSeek(jy.Hyul1)
                .Cells(row, .Columns("혈2").Index).Value = hyulNameSeek(jy.Hyul2)
                .Cells(row, .Columns("혈3").Index).Value = hyulNameSeek(jy.Hyul3)
                .Cells(row, .Columns("준용산술").Index).Value = jy.JunyongMyung
            End If
        End With
    End Sub
    Private Sub frmHotKeyPreview_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call InitSpr()
        ' Tabs are loaded before buttons, because the button list is filtered by the selected tab.
        ' ListLoad then uses the restored hotTab and hotButton.
        Call SetComboTab()

        If hotTab <> "" Then
            SetComboButton(hotTab)
        End If
        Call ListLoad()
    End Sub
    Private Sub cmbButton_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbButton.SelectedValueChanged
        ' The newly chosen button becomes the query key, and the sheets are cleared before
        ' reloading.
        hotButton = Me.cmbButton.SelectedItem
        Call InitSpr()
        Call ListLoad()
    End Sub
    Private Sub cmbTab_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbTab.SelectedValueChanged
        ' Changing the tab only clears the sheets and rebuilds the buttons. Data reloads once a
        ' button value changes.
        Call InitSpr()
        hotTab = Me.cmbTab.SelectedItem
        SetComboButton(hotTab)
    End Sub
End Class
