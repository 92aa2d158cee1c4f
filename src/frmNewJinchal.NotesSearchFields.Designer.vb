Partial Class frmNewJinchal
    Inherits DevComponents.DotNetBar.OfficeForm

    Friend WithEvents tabi_진단 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel7 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents txt_WardMemo As System.Windows.Forms.RichTextBox
    Friend WithEvents tabi_Ward As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel8 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents tabi_Dayjung As DevComponents.DotNetBar.TabItem
    Friend WithEvents tab_특이 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel3 As DevComponents.DotNetBar.TabControlPanel
    Public WithEvents txt_Special As System.Windows.Forms.RichTextBox

    Friend WithEvents tabi_Tki As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel10 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem15 As DevComponents.DotNetBar.TabItem

    Friend WithEvents TabPl_Food As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents tabi_Food As DevComponents.DotNetBar.TabItem

    Friend WithEvents TabControlPanel4 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents tabi_Chamgo As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel5 As DevComponents.DotNetBar.TabControlPanel
    Public WithEvents txt_Joje As System.Windows.Forms.RichTextBox
    Friend WithEvents tabi_joje As DevComponents.DotNetBar.TabItem
    Friend WithEvents RichTextBoxFontControler1 As pelnodexControls.RichTextBoxFontControler
    Friend WithEvents split우측 As System.Windows.Forms.Splitter
    Friend WithEvents pnl우측 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents sTab_과거력 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabPl_History As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents tabi_과거력 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabPl_Symptom As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents tabi_증상 As DevComponents.DotNetBar.TabItem

    Friend WithEvents TabPl_CodeMC As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents tabi_묶음별 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabPl_CodeSk As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents tabi_상병별 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabPl_CodeBr As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents tabi_분류별 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabPl_YScode As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents tabi_약수가 As DevComponents.DotNetBar.TabItem
    Friend WithEvents Splitter7 As System.Windows.Forms.Splitter
    Friend WithEvents pnl_Cal As System.Windows.Forms.Panel
    Public WithEvents txt_Yewe As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents chk조제료미산정 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents Menu1 As ClinicMenu
    Friend WithEvents btnTop_당직일지 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnTop_당직인계사항입력 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents chkS As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chk투석 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents UserPatientBunryu1 As pelnodexControls.UserPatientBunryu
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnTop_화상진료 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents chk감염X As DevComponents.DotNetBar.Controls.CheckBoxX
    Public WithEvents txt_SmartCheck As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents setting As JinchalSetting
    Friend WithEvents btnTop_검안결과 As DevComponents.DotNetBar.ButtonX
End Class
