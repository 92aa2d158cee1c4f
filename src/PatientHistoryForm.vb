' Designer-generated partial form that declares its controls: two FarPoint spread grids, each with
' a sheet-view field, plus DevExpress check boxes, text boxes, date pickers and labels, two
' context menus and a button. Dispose releases the designer's component container before the base
' form cleans up. The class also holds a public user record and a private view typed by an
' interface.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PatientHistoryForm
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if releasing the components throws.
        Try
            ' Components are released only on an explicit Dispose call (disposing True), never on
            ' the finalizer path, and only if the container was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents on these fields lets handlers bind to control events through Handles clauses, and
    ''' rebinds them when a field is reassigned.
    ''' </summary>
    Friend WithEvents sprSk As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprSk_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprYs As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprYs_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents chkRe As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtRra As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtStaf As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl43 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl44 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl41 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl42 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dteRecymd As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dteFolymd As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl39 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl40 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl37 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl38 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl35 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl36 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl33 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl34 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl31 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl32 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' optYes and optNo are separate CheckEdit fields, and nothing declared here makes them
    ''' exclusive of each other.
    ''' </summary>
    Friend WithEvents optNo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optYes As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl45 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkAu As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkAf As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkAn As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkWi As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMa As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkNe As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkOv As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkUn As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkInAd As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPoin As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkInHo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkDiMo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkDiAg As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkNoTr As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkNoIm As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkIm As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' Each ContextMenuStrip has its own pair of menu items declared below it, with the second
    ''' pair's names ending in 1 to avoid a clash.
    ''' </summary>
    Friend WithEvents CMS_SK As ContextMenuStrip
    Friend WithEvents 줄삭제ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 전체삭제ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CMS_YS As ContextMenuStrip
    Friend WithEvents 줄삭제ToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents 전체삭제ToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents btnSkSeek As DevExpress.XtraEditors.SimpleButton

    ''' <summary>
    ''' Public field, so any code holding the form can read or replace this user record directly.
    ''' </summary>
    Public sUsrR As pelnodexVarSetup.clsVarSetup.userRecord

    ''' <summary>
    ''' Typed by the IAdmissionRecord interface, so this field can hold any object that implements
    ''' it.
    ''' </summary>
    Private _view As IAdmissionRecord

End Class
