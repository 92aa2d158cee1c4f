' Shows one patient's identity, contact, workplace, accident and guardian details on a read-only
' form, taken from a WJR_Record that the caller assigns before the form loads. On load the form
' clears every box, writes an access-log entry for the current user and patient, then fills the
' boxes. While filling, it queries the database for the case-07 end date, the drug name and the
' guardian list. CurrentUser, LogAuto and CurrentRecord must be set before showing the form,
' because Load reads them.
Imports pelnodexModCommon
Imports pelnodexVarSetup
Imports MySql.Data.MySqlClient

Public Class wjForm
    ''' <summary>
    ''' The caller fills these before the form loads. Load passes the user, LogAuto and the patient
    ''' fields to the access log.
    ''' </summary>
    Public CurrentLoginLog As loginAcclogModel, CurrentUser As clsVarSetup.userRecord, LogAuto As Integer
#Region "Record Structure"
    Public Structure WJR_Record
        Public Chart As String
        Public Jumin As String
        Public Suname As String
        Public Phone As String
        Public MobilePhone As String
        Public PiboName As String
        Public SaupKiho As String
        Public SaupName As String
        Public SagoYmd As String
        Public ReferenceDate As Date
        Public Jongbl As String
        Public Juso As String
        Public JungNo As String
        Public XRayResult As String
        Public CareFeeCode As String
        Public JName As String
        Public BoList As List(Of String)
        Public CaseType As String
        Public DrugCodeType As String
        Public DrugCodeFlag As String
        Public DrugCode As String
        Public Gender As String
        Public Birthday As String
    End Structure


#End Region


    Public CurrentRecord As WJR_Record

    Private Sub wjForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Clearing first matters because SetDataByWj appends to the guardian box with += rather
        ' than replacing its text.
        ClearSet()
        Dim lalD As New loginAcclogData
        ' The access is recorded with the user, chart, name, gender and birthday before any
        ' patient data is displayed.
        lalD.lalRecordSetting(CurrentUser.ID, CurrentUser.Name, LogAuto, "진료실환자인적확인", "01", "열람", CurrentRecord.Chart, CurrentRecord.Suname, CurrentRecord.Gender, CurrentRecord.Birthday)
        SetDataByWj(CurrentRecord)
    End Sub
    Private Sub SetDataByWj(wjr As WJR_Record)
        ' The first six characters, a dash, then the rest from the seventh on. An empty value
        ' shows just "-".
        txtJumin.Text = Strings.Left(wjr.Jumin, 6) & "-" & Mid(wjr.Jumin, 7)
        txtSuname.Text = wjr.Suname
        txtTel.Text = wjr.Phone
        txtHpTel.Text = wjr.MobilePhone
        txtPiboName.Text = wjr.PiboName
        txtSaupkiho.Text = wjr.SaupKiho
        txtSaupName.Text = wjr.SaupName
        ' Val turns an eight-digit yyyymmdd string into a number, and the pattern inserts dashes
        ' after the fourth and sixth digits. Non-numeric text gives 0, which becomes "0000-00-00";
        ' IsDate rejects that, so no period is shown.
        Dim choobocom As String = Format(Val(wjr.SagoYmd), "0000-00-00")
        If (wjr.CaseType = "07" Or wjr.CaseType = "08") AndAlso IsDate(choobocom) Then
            ' The period counts both ends: an accident on the reference day itself gives 0 days +
            ' 1 = 1.
            Dim tSpan As TimeSpan = wjr.ReferenceDate - CDate(choobocom)
            txtSagoYmd.Text = Format(Val(wjr.SagoYmd), "0000-00-00")
            txtSagoPeriod.Text = CStr(tSpan.Days + 1)
        Else
            txtSagoYmd.Text = Format(Val(wjr.SagoYmd), "0000-00-00")
        End If
        Dim jaboMag As String
        If wjr.CaseType = "07" Then
            ' Only case 07 has an end date. An empty lookup leaves the box blank.
            jaboMag = JaboMagamYmd(wjr.Chart)
            If jaboMag <> "" Then
                txtJaboEnd.Text = Format(Val(jaboMag), "0000-00-00")
            End If
        End If

        txtJongbl.Text = wjr.Jongbl
        txtAddress.Text = wjr.Juso
        txtJungNum.Text = wjr.JungNo
        txtXray.Text = wjr.XRayResult

        ' The drug is shown only when the trimmed type is "1" and the flag is Y in either case.
        ' Its name comes from the yj table, not hyj.
        If Trim(wjr.DrugCodeType) = "1" And UCase(wjr.DrugCodeFlag) = "Y" Then
            CareFeeCodeBox.Text = wjr.DrugCode
            txtJName.Text = yjKormyungSeek(wjr.DrugCode, False)
        End If
        ' Each guardian is added on its own line as " > Name(relation) / Tel". The parentheses are
        ' left out when the relation is empty.
        Dim bolist As List(Of clsCommon.BohojaListStructure) = clsCommon.GetBohojaList(wjr.Chart)
        If bolist IsNot Nothing AndAlso bolist.Count > 0 Then
            For Each bl As clsCommon.BohojaListStructure In bolist
                Dim kwange As String = If(bl.Kwange = "", "", String.Format("({0})", bl.Kwange))
                Meboholist.Text += String.Format(" > {0}{1} / {2}", bl.Name, kwange, bl.Tel) & vbCrLf
            Next
        End If

    End Sub
    ''' <summary>
    ''' Returns the trimmed bh_etc2 of the first bh row for this chart with type 07, or "" when no
    ''' row matches. A Nothing chart is searched as empty text.
    ''' </summary>
    Public Shared Function JaboMagamYmd(Chart As String) As String
        Dim Result As String = ""
        Dim Query As String = $" SELECT bh_etc2 FROM bh WHERE bh_chart = '{MySqlHelper.EscapeString(If(Chart, ""))}' AND bh_yuhyung = '07' "
        Dim dtB As DataTable = modCommon.My_SELECT(modCommon.myCon, Query, modCommon.WSREC.DBDir)

        If dtB.Rows.Count = 0 Then
            dtB.Dispose()
            Return Result
        Else
            Result = Trim(dtB.Rows(0)("bh_etc2") & "")
            Return Result
        End If


    End Function
    ''' <summary>
    ''' Hanbang selects the hyj table, otherwise yj. Returns the trimmed jk_kormyung of the first
    ''' matching row, or "".
    ''' </summary>
    Public Shared Function yjKormyungSeek(ysCode As String, Hanbang As Boolean) As String
        Dim Result As String = ""
        Dim dbNm = If(Hanbang, "hyj", "yj")
        Dim Query As String =
            $"
        SELECT jk_kormyung FROM {dbNm}
        WHERE ys_code = '{MySqlHelper.EscapeString(If(ysCode, ""))}' "

        '------------------------------------------------------------------------------------------------
        Dim dtYJ As DataTable = modCommon.My_SELECT(modCommon.myCon, Query, modCommon.WSREC.DBDir)
        '------------------------------------------------------------------------------------------------

        If dtYJ.Rows.Count = 0 Then dtYJ.Dispose() : Return Result
        Result = Trim(dtYJ.Rows(0)("jk_kormyung") & "")
        dtYJ.Dispose()
        Return Result

    End Function

    ''' <summary>
    ''' Resets every box SetDataByWj can fill, including the period and end date that are only set
    ''' for some case types.
    ''' </summary>
    Private Sub ClearSet()
        txtJumin.Text = ""
        txtSuname.Text = ""
        txtTel.Text = ""
        txtHpTel.Text = ""
        txtPiboName.Text = ""
        txtSaupkiho.Text = ""
        txtSaupName.Text = ""
        txtSagoYmd.Text = ""
        txtJongbl.Text = ""
        txtAddress.Text = ""
        txtJungNum.Text = ""
        txtXray.Text = ""
        CareFeeCodeBox.Text = ""
        txtJName.Text = ""
        Meboholist.Text = ""
        txtJaboEnd.Text = ""
        txtSagoPeriod.Text = ""
    End Sub

End Class
