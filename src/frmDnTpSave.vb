''' <summary>
''' Lets a user save code-and-content entries and pick one from a spreadsheet list. Loading and
''' saving both go through the _view controller, which fills the sheet from the dntp table. A single
''' click copies a row into the editors for re-saving. A double click puts that row into the public
''' Code and Myung fields and disposes the form, so the caller reads the chosen entry from them.
''' </summary>
Public Class frmDnTpSave

    Private _view As IAdmissionRecord
    Public Code As String
    Public Myung As String
    Public CurrentUser As pelnodexVarSetup.clsVarSetup.userRecord
    Private ReadOnly Property Sv As FarPoint.Win.Spread.SheetView
    Get
        Return sprDnTP.ActiveSheet
    End Get
    End Property

    Public Sub New()
        InitializeComponent()
        pelnodexModComSpread.modComSpread.SpreadSetCursor(Me)
        Dim X As New EMRSsAadController
        _view = X
    End Sub

    Private Sub frmDnTpSave_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Checks the dntp table under the configured database directory before the first list load
        ' reads from it.
        pelnodexModCommon.modCommon.TableExist(pelnodexModCommon.modCommon.myCon, "", pelnodexModCommon.modCommon.WSREC.DBDir, "dntp", True)
        _view.DnTPListLoad(Sv)

    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Dispose()
    End Sub

    Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click
        txtCode.Text = ""
        rtxContents.Text = ""
        Code = ""
        Myung = ""
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Code = txtCode.Text
        Myung = rtxContents.Text
        ' The caller must set CurrentUser before saving. Code and Myung are then cleared, so
        ' closing with Exit afterwards leaves no picked entry.
        _view.DnTPSave(CurrentUser.ID, Code, Myung)
        Code = ""
        Myung = ""
        _view.DnTPListLoad(Sv)

    End Sub
    Private Sub sprDnTP_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprDnTP.CellDoubleClick
        With Sv
            ' Cells are found by the column headers "코드" and "내용". The fields keep their values
            ' after Dispose.
            Code = pelnodexModComSpread.modComSpread.CellX(Sv, e.Row, "코드").Value
            Myung = pelnodexModComSpread.modComSpread.CellX(Sv, e.Row, "내용").Value
        End With
        Me.Dispose()
    End Sub

    Private Sub txtCode_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCode.KeyDown
        If e.KeyCode = Keys.Enter Then
            rtxContents.Select()
        End If
    End Sub
    Private Sub sprDnTP_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprDnTP.CellClick
        With Sv
            ' Only the editors change here; Code and Myung stay unset until a save or a double
            ' click.
            txtCode.Text = pelnodexModComSpread.modComSpread.CellX(Sv, e.Row, "코드").Value
            rtxContents.Text = pelnodexModComSpread.modComSpread.CellX(Sv, e.Row, "내용").Value
        End With
    End Sub
End Class
