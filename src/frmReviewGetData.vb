' Sets up a form for gathering review data. firstSetting sets both date pickers to today and shows
' the 한방 option and panel according to the WSREC flags. It then fills the business combo from the
' doctor table and makes sure the review database and its tables exist. Changing the option
' refills the combo and clears the spread.
Imports pelnodexCalculateStructure.CurCalc
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports pelnodexModCommon.clsCalcModule
Imports pelnodexModComSpread

Partial Public Class frmReviewGetData
    Inherits System.Windows.Forms.Form

    Public WithEvents cmbSaup As DevComponents.DotNetBar.Controls.ComboBoxEx

    '테이블을 생성한다.
    Private Sub reviewTableCreate()

        Call databaseCreate("review")

        ' The rvtr and rvpr names carry the current four-digit year, so each calendar year asks
        ' for its own pair of tables.
        Call TableCreate(myCon, "review", "review",
                         {"rvhis", "rvinlist", "rvlist", "rvdis", "rvref", "rvtr" & Format(Now, "yyyy"), "rvpr" & Format(Now, "yyyy")})

    End Sub

    Public Function firstSetting(Optional tWeibgu As String = "1", Optional tHanbang As Boolean = False) As Boolean

        dtpSymd.Value = CDate(Format(Now, "yyyy-MM-dd"))
        dtpEymd.Value = CDate(Format(Now, "yyyy-MM-dd"))

        ' And binds tighter than Or, so the option shows either when 한방 is on without local, or
        ' when local is on with Setup18 equal to "Y" in any letter case.
        If WSREC.HanLocalYn = False And WSREC.HanbangYn = True Or (WSREC.HanLocalYn = True AndAlso UCase(WSREC.Setup18) = "Y") Then
            goptYH.Visible = True
        End If

        goptYH.SelectedIndex = If(tHanbang = True, 1, 0)
        HanbangPanel.Visible = WSREC.HanbangYn
        Call saupComboSet(goptYH.SelectedIndex = 1)

        ' After trimming, any value other than "1" selects the second option.
        goptWeibgu.SelectedIndex = If(Trim(tWeibgu) = "1", 0, 1)

        Call modComSpread.SpreadSetCursor(Me)

        Call reviewTableCreate()

        Return True

    End Function

    Private Sub saupComboSet(Optional tHanbang As Boolean = False)

        Dim tSQL As String
        Dim dt As DataTable

        Call cmbSaup.Items.Clear()

        tSQL = " SELECT doctor_saup FROM doctor "
        ' This is a string comparison on doctor_kwamok, so tHanbang picks the doctors at or above
        ' '80'.
        tSQL &= vbLf & " WHERE doctor_kwamok " & If(tHanbang = True, ">= '80'", "< '80'")
        tSQL &= vbLf & " GROUP BY doctor_saup "
        tSQL &= vbLf & " ORDER BY doctor_saup ASC "
        dt = My_SELECT(myCon, tSQL, WSREC.DBDir)

        ' With no rows the combo stays empty and nothing is selected.
        If dt.Rows.Count < 1 Then
            dt = Nothing
            Exit Sub
        End If

        For Each cRow As DataRow In dt.Rows
            Dim j = Trim(cRow("doctor_saup") & "")
            Call csCombo.ItemsAdd(cmbSaup, j & " 사업자", j)
        Next

        dt = Nothing

        ' This is reached only after at least one business has been added.
        cmbSaup.SelectedIndex = 0

    End Sub

    Private Sub goptYH_SelectedIndexChanged(sender As Object, e As EventArgs) Handles goptYH.SelectedIndexChanged

        Call saupComboSet(goptYH.SelectedIndex = 1)
        Call spreadClear()

    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click

        Me.Close()

    End Sub

End Class
