' Sets up the patient history form. The constructor stores the passed model and creates the
' controller it uses through _view. It then prepares the ssaad table, the combo boxes and the date
' editors, and finally loads the chart data, the record list and the history. The three sheet
' properties return the current active sheet of their spread controls.
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread
Imports FarPoint.Win.Spread

Partial Public Class PatientHistoryForm
    Inherits System.Windows.Forms.Form

    Public Property _SSAADModel As EMRSsAadModel = New EMRSsAadModel
    Public Sub New(_EMRSsAadModel As EMRSsAadModel)
        InitializeComponent()
        SpreadSetCursor(Me)

        Dim presenter = New EMRSsAadController
        _view = presenter
        ' The model must be stored before EnvironmentSetting, which reads its Hanbang value.
        _SSAADModel = _EMRSsAadModel
        EnvironmentSetting()
        ' The chart comes from the parameter, while address and phone come from _SSAADModel, which
        ' is the same object after the assignment above.
        _view.pData(_EMRSsAadModel.pChart, _SSAADModel.pJuso, _SSAADModel.PatientPhone)

        pSetting()

        Dim rs As List(Of EMRSsAadModel) = _view.pDataList(_EMRSsAadModel)
        pRecordSetting(rs)
        HistoryLoad(_EMRSsAadModel)
    End Sub
    Private ReadOnly Property SvSk As SheetView
        Get
            Return sprSk.ActiveSheet

        End Get
    End Property
    Private ReadOnly Property SvYs As SheetView
        Get
            Return sprYs.ActiveSheet

        End Get
    End Property
    Private ReadOnly Property SvHis As SheetView
        Get
            Return sprHistory.ActiveSheet
        End Get
    End Property
    Private Sub EnvironmentSetting()
        TableExist(myCon, "", WSREC.DBDir, "ssaad", True)

        Init(True)

        UsageComboBox.Properties.Items.Add("04 보험")
        UsageComboBox.Properties.Items.Add("05 의급")
        UsageComboBox.Properties.Items.Add("06 일반")
        UsageComboBox.Properties.Items.Add("07 자보")
        UsageComboBox.Properties.Items.Add("08 산재")
        UsageComboBox.Properties.Items.Add("09 100%")

        Dim tmYmd As String
        tmYmd = Date.Now.ToString("yyyyMMdd")
        ' All three treatment combos are filled with today's date and the same Hanbang value.
        _view.JinComboSet(tmYmd, TreatmentComboBox, _SSAADModel.Hanbang)
        _view.JinComboSet(tmYmd, cmbJunjin1, _SSAADModel.Hanbang)
        _view.JinComboSet(tmYmd, cmbJunjin2, _SSAADModel.Hanbang)

        ' These date editors start empty, while the visit date defaults to now.
        ReferralDate1.EditValue = Nothing
        ReferralDate2.EditValue = Nothing
        dteFolymd.EditValue = Nothing
        dteRecymd.EditValue = Nothing
        TeDateEdit.EditValue = Nothing
        VisitDateEdit.DateTime = Date.Now

    End Sub

End Class
