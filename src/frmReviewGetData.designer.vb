<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReviewGetData
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents pnlTop As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlBottom As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlCenter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnExit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnGet As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents goptYH As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents goptWeibgu As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnSeek As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dtpEymd As DateTimePicker
    Friend WithEvents dtpSymd As DateTimePicker
    Friend WithEvents barStatus As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents cmnuSelect As ContextMenuStrip
    Friend WithEvents mnuSelect As ToolStripMenuItem
    Friend WithEvents mnuDeSelect As ToolStripMenuItem
    Friend WithEvents xtabReview As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents xtabpChart As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents xtabpBatch As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents sprList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprList_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkAutoEnd As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents goptActing As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents sprChartCode As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprChartCode_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents pnlChartTop As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkExSk As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents HanbangPanel As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents txtYuhyung As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtChart As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtIbymd As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBirthday As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSexAge As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSuname As DevExpress.XtraEditors.TextEdit
    Friend WithEvents pnlChartTop2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents grpChartIbwon As DevExpress.XtraEditors.GroupControl
    Friend WithEvents sprChartIbwon As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprChartIbwon_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents grpChartHistory As DevExpress.XtraEditors.GroupControl
    Friend WithEvents pnlChartFill As DevExpress.XtraEditors.PanelControl
    Friend WithEvents grpChartCode As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grpChartList As DevExpress.XtraEditors.GroupControl
    Friend WithEvents sprChartList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprChartList_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprChartHistory As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprChartHistory_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents spnlActing As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtJongbl As DevExpress.XtraEditors.TextEdit

End Class
