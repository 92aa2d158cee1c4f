' Stands in for the in-house pelnodexControls.UserCertificateList (the files also name it cspControls): the
' certificate picker the 제증명 menu shows over the screen. It lists the certificate forms of table certform;
' choosing one opens that certificate for the patient through the product's modules (cspModules.dll), and
' leaving the list hides it and raises OnHide.
Imports pelnodexCalculateStructure.clsCalculateStructure
Imports pelnodexVarSetup.clsVarSetup
Imports pelnodexModCommon.modCommon

Namespace pelnodexControls
    Public Class UserCertificateList
        Inherits UserControl

        Public Event OnHide As EventHandler
        Public CerUsrR As userRecord
        Public Chart As String, Jinchal As String, Yuhyung As String, Ymd As String
        Public js As jsRecord()
        ReadOnly lst As New ListBox With {.Dock = DockStyle.Fill, .DisplayMember = "cf_name"}

        Sub New()
            Size = New Size(220, 300)
            BorderStyle = BorderStyle.FixedSingle
            Controls.Add(lst)
            AddHandler lst.DoubleClick, AddressOf Choose
            AddHandler lst.KeyDown, Sub(s, e) If e.KeyCode = Keys.Enter Then Choose(s, e) Else If e.KeyCode = Keys.Escape Then Visible = False
            AddHandler lst.Leave, Sub() Visible = False
        End Sub

        Public Sub SearchList()
            lst.DataSource = My_SELECT(myCon, "SELECT cf_code, cf_name FROM certform ORDER BY cf_code", WSREC.DBDir)
        End Sub

        Private Sub Choose(sender As Object, e As EventArgs)
            Dim row = TryCast(lst.SelectedItem, DataRowView)
            If row Is Nothing Then Return
            Visible = False
            DllReflection("cspModules.dll", "clsModules")?.Show("제증명 " & row("cf_name"), CerUsrR, Chart)
        End Sub

        Protected Overrides Sub OnVisibleChanged(e As EventArgs)
            MyBase.OnVisibleChanged(e)
            If Not Visible Then RaiseEvent OnHide(Me, EventArgs.Empty)
        End Sub
    End Class
End Namespace
