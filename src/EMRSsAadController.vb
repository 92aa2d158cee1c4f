' Backs an admission-and-discharge record screen through the IAdmissionRecord interface, reading
' patient, doctor and stay data and keeping the record in the ssaad table. pData must run first:
' it replaces the shared model field with one holding the chart number, and JaeIbHistoryQuery
' later reads that chart and stores the admission date on the same field. Most other methods take
' a model argument that shadows the field, so they work on whatever instance the caller passes.
' Save and AddValues share _querys, and PrintSsAaD lays out a printable form, ends by calling
' printNow, and keeps loaded signature images in DicUserSign. Every query is built with
' String.Format, and each quoted text value goes through SqlEscape.
Imports pelnodexModels
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType

Public Class EMRSsAadController
    Implements IAdmissionRecord

    ''' <summary>
    ''' Model written by pData and JaeIbHistoryQuery. Methods with a parameter of the same name read
    ''' that parameter, not this field.
    ''' </summary>
    Private Property _EMRSsAadModel As EMRSsAadModel
    ''' <summary>
    ''' Value tuples for the next INSERT. Save resets the list and AddValues appends to it, so
    ''' AddValues needs a list that Save has already created.
    ''' </summary>
    Private _querys As List(Of String)

    ''' <summary>
    ''' Cache of signature images keyed by member id or name. It stays Nothing until SignLoad_member
    ''' creates it through its ByRef argument, and it then lives as long as the controller, so later
    ''' prints skip reloading those images.
    ''' </summary>
    Private DicUserSign As Dictionary(Of String, Image)
    ''' <summary>
    ''' PrintSsAaD and printNow take their own FpSpread parameter, which shadows this field inside
    ''' them.
    ''' </summary>
    Public sprObj As New FpSpread

    ''' <summary>
    ''' Replaces the field model with a new one holding only chart, address and phone. The mobile
    ''' number wins over wj_tel, and only digits are kept so TelDisplay can group them. If
    ''' several rows come back, the last one read wins.
    ''' </summary>
    Private Sub pData(Chart As String, ByRef Juso As String, ByRef Tel As String) Implements IAdmissionRecord.pData

        _EMRSsAadModel = New EMRSsAadModel
        _EMRSsAadModel.pChart = Chart

        Dim pQuery As String = String.Format(" SELECT wj_juso, wj_bunji, wj_hptel, wj_tel " &
             " FROM wj WHERE wj_chart = '{0}' ", SqlEscape(Chart))
        ' If no row matches, the loop never runs and pJuso and PatientPhone keep whatever defaults
        ' a new EMRSsAadModel has. The Using block closes the reader even when a read throws.
        Using pReader = My_Reader(myCon, pQuery, WSREC.DBDir)
            Do While pReader.Read
                _EMRSsAadModel.pJuso = pReader.Item("wj_juso") & " " & pReader.Item("wj_bunji")
                If pReader.Item("wj_hptel") <> "" Then
                    _EMRSsAadModel.PatientPhone = RemoveNonNumericChar(pReader.Item("wj_hptel"))
                ElseIf pReader.Item("wj_tel") <> "" Then
                    _EMRSsAadModel.PatientPhone = RemoveNonNumericChar(pReader.Item("wj_tel"))
                Else
                    _EMRSsAadModel.PatientPhone = ""
                End If
            Loop
        End Using
        ' The ByRef parameters hand the address and the digits-only phone back to the caller, in
        ' addition to the copies kept on the field.
        Juso = _EMRSsAadModel.pJuso
        Tel = _EMRSsAadModel.PatientPhone
    End Sub

    ''' <summary>
    ''' Fills a combo with one "code name" item per doctor who is in service on Ymd. Hanbang picks
    ''' which side of the doctor_kwamok '80' split is listed. cmbObj is late-bound, so it must
    ''' expose Properties.Items.add at run time.
    ''' </summary>
    Public Sub JinComboSet(Ymd As String, cmbObj As Object, Optional Hanbang As Boolean = False) Implements IAdmissionRecord.JinComboSet
        Dim LastCode As String = ""
        Dim pCode As String
        Dim pName As String

        ' A doctor qualifies either with no doctor_jungji and a start date on or before Ymd, or
        ' with a doctor_jungji and Ymd falling between the start date and doctor_jungji.
        ' Fixed-width yyyyMMdd strings compare in date order, which is what makes the <= and >=
        ' tests work.
        Dim pQuery As String = String.Format(" SELECT doctor_code, doctor_myung, doctor_jungji FROM doctor 
                WHERE (( doctor_jungji = '' AND doctor_ymd <= '{0}' )
                OR ( doctor_jungji <> '' AND doctor_ymd <= '{1}' AND doctor_jungji >= '{2}' )) ", SqlEscape(Ymd), SqlEscape(Ymd), SqlEscape(Ymd))
        ' This is a string comparison, so '80' ranks against other two-character codes the way the
        ' numbers would.
        If Hanbang Then
            pQuery += " AND doctor_kwamok >= '80' "
        Else
            pQuery += " AND doctor_kwamok < '80' "
        End If
        ' Sorting by code and then by newest doctor_ymd puts each doctor's latest row first. The
        ' loop below depends on this order.
        pQuery += " ORDER BY doctor_code ASC, doctor_ymd DESC "
        Dim dt As DataTable = My_SELECT(myCon, pQuery, WSREC.DBDir)
        If dt.Rows.Count > 0 Then
            For Each pRow As DataRow In dt.Rows
                pCode = Trim(pRow("doctor_code") & "")
                ' Only the first row of each run of equal codes is added. For example, rows D1
                ' (newer), D1 (older), D2 give two items, and D1 is shown with the name from its
                ' newest row.
                If Trim(LastCode) <> Trim(pCode) Then
                    pName = Trim(pRow("doctor_myung") & "")
                    cmbObj.Properties.Items.add(pCode & " " & pName)
                    LastCode = Trim(pCode)
                End If
            Next
        End If
        dt = Nothing
    End Sub

    ''' <summary>
    ''' Sets AdmissionDate on the field model from the ich row for this chart whose ch_startymd
    ''' equals Ymd, counting only rows with ch_jabo '0' or blank. It reads _EMRSsAadModel.pChart, so
    ''' pData must have run first, or the field is Nothing.
    ''' </summary>
    Public Sub JaeIbHistoryQuery(Ymd As String) Implements IAdmissionRecord.JaeIbHistoryQuery
        Dim Query As String = String.Format(" SELECT ch_ibymd, ch_startymd, ch_gubun FROM ich
             WHERE ch_chart = '{0}'
             AND ch_startymd = '{1}'
             AND (ch_jabo = '0' OR TRIM(ch_jabo) = '' )
             ORDER BY ch_startymd DESC ", SqlEscape(_EMRSsAadModel.pChart), SqlEscape(Ymd))

        Dim dt As DataTable = My_SELECT(myCon, Query, WSREC.DBDir)
        ' When no row matches, AdmissionDate keeps its previous value. When several rows match,
        ' the first one returned wins.
        If dt.Rows.Count = 0 Then Exit Sub

        _EMRSsAadModel.AdmissionDate = Trim(dt.Rows.Item(0)("ch_ibymd"))

        dt = Nothing
    End Sub

    ''' <summary>
    ''' Counts the days of a stay with both ends included, so admission and discharge on the same
    ''' day give 1. Both inputs are expected as yyyyMMdd strings, which the mask 0000-00-00 splits
    ''' 4-2-2 into text that DateDiff converts to dates.
    ''' </summary>
    Public Function IlsuChk(Ibymd As String, TeYmd As String) As Integer Implements IAdmissionRecord.IlsuChk
        Dim myear As String

        myear = Left(TeYmd, 4)
        ' A year of 9999 or 0001, or an empty end date, means the stay is still open, so it is
        ' counted up to today.
        If myear = "9999" Or myear = "" Or myear = "0001" Then
            TeYmd = DateTime.Now.ToString("yyyyMMdd")
        End If

        ' For example, admission on the 1st and discharge on the 10th of the same month give a
        ' DateDiff of 9, plus 1 for a result of 10.
        Return DateDiff("d", Format(Val(Ibymd), "0000-00-00"), Format(Val(TeYmd), "0000-00-00")) + 1
    End Function


    ''' <summary>
    ''' Looks up it_teymd in the it table for the model's chart, admission date and pJinchal. It
    ''' returns an empty string when no row exists or the value is blank, and otherwise the first
    ''' row's value. The Teymd argument is not read.
    ''' </summary>
    Function GetDischargeDate(Teymd As String, _EMRSsAadModel As EMRSsAadModel) As String Implements IAdmissionRecord.GetDischargeDate
        Dim vTeYmd As String

        Dim ibymd1 As String = Replace(_EMRSsAadModel.AdmissionDate, "-", "")
        ' After the dashes are removed, the Left and Mid pieces rebuild the first eight
        ' characters, so a stored yyyy-MM-dd value becomes the yyyyMMdd form used in it_ibymd.
        Dim ibymd As String = Left(ibymd1, 4) & Mid(ibymd1, 5, 2) & Mid(ibymd1, 7, 2)
        Dim Query As String = String.Format(" SELECT it_teymd FROM it
             WHERE it_chart = '{0}'
             AND it_ibymd = '{1}' 
             AND it_jinchal = '{2}' ", SqlEscape(_EMRSsAadModel.pChart), SqlEscape(ibymd), SqlEscape(_EMRSsAadModel.pJinchal))
        Dim dt As DataTable = My_SELECT(myCon, Query, WSREC.DBDir)
        If dt.Rows.Count() <> 0 Then
            If (dt.Rows(0)("it_teymd")) = "" Then
                vTeYmd = ""
            Else
                vTeYmd = dt.Rows(0)("it_teymd")
            End If
        Else
            vTeYmd = ""
        End If

        Return vTeYmd
    End Function

    ''' <summary>
    ''' Formats a digits-only number into dash groups chosen by its prefix and length. Val drops
    ''' leading zeros, and the zeros in each mask restore them. For example, an 11-digit value
    ''' starting with 010 becomes a 10-digit number, which the mask 000-0000-0000 pads back to 11
    ''' digits in 3-4-4 groups.
    ''' </summary>
    Function TelDisplay(Tel As String) As String Implements IAdmissionRecord.TelDisplay
        Dim Telno As String

        If Left(Tel, 2) = "01" Then
            If Len(Tel) = 10 Then
                Telno = Format(Val(Tel), "000-000-0000")
            Else
                Telno = Format(Val(Tel), "000-0000-0000")
            End If
        ElseIf Left(Tel, 2) = "02" Then
            If Len(Tel) = 9 Then
                Telno = Format(Val(Tel), "00-000-0000")
            Else
                Telno = Format(Val(Tel), "00-0000-0000")
            End If
        ElseIf Left(Tel, 1) = "0" Then
            If Len(Tel) = 10 Then
                Telno = Format(Val(Tel), "000-000-0000")
            Else
                Telno = Format(Val(Tel), "000-0000-0000")
            End If
        Else
            ' A number without a leading zero is grouped only when it has 7 digits (3-4) or 8
            ' digits (4-4).
            If Len(Tel) = 7 Then
                Telno = Format(Val(Tel), "000-0000")
            ElseIf Len(Tel) = 8 Then
                Telno = Format(Val(Tel), "0000-0000")
            Else
                ' Any other length is returned as given. An empty string reaches this branch and
                ' comes back empty.
                Telno = Tel
            End If
        End If

        Return Telno
    End Function

    ''' <summary>
    ''' Returns bh_piboname from the chart's bh row with the newest bh_chymd, or Nothing when the
    ''' chart has no bh row.
    ''' </summary>
    Public Function PiboNameSeek(Chart As String) As String Implements IAdmissionRecord.PiboNameSeek
        Dim Query As String = String.Format(" SELECT bh_piboname FROM bh WHERE bh_chart = '{0}' ORDER BY bh_chymd DESC ", SqlEscape(Chart))
        Dim dt As DataTable = My_SELECT(myCon, Query, WSREC.DBDir)
        If dt.Rows.Count = 0 Then
            Return Nothing
        End If
        Return dt.Rows.Item(0)("bh_piboname")

    End Function

    ''' <summary>
    ''' Loads the newest checked ssaad record into the model that was passed in. It returns a list
    ''' holding that single instance, or Nothing when no record matches. Because of LIMIT 1 the list
    ''' never holds more than one item.
    ''' </summary>
    Public Function pDataList(_EMRSsAadModel As EMRSsAadModel) As List(Of EMRSsAadModel) Implements IAdmissionRecord.pDataList

        Dim list = New List(Of EMRSsAadModel)
        Dim ibymd1 As String = Replace(_EMRSsAadModel.AdmissionDate, "-", "")
        Dim Query As String = " SELECT * FROM ssaad
             WHERE 1=1 "
        ' A positive Auto selects one record by its key. Zero (see GetSsaadAuto) falls back to
        ' chart, patient type and the dash-free admission date.
        If _EMRSsAadModel.Auto > 0 Then
            Query &= String.Format(" And aad_auto = {0}", _EMRSsAadModel.Auto)
        Else
            Query &= String.Format(" And aad_chart = '{0}'
             And aad_yuhyung = '{1}'
             And aad_ibymd = '{2}' ", SqlEscape(_EMRSsAadModel.pChart), SqlEscape(_EMRSsAadModel.PatientType), SqlEscape(ibymd1))
        End If
        ' Only rows with aad_check '1' count, which is the value AddValues always writes. The
        ' newest aad_ymd wins.
        Query &= " And aad_check = '1'
              ORDER BY aad_ymd DESC limit 1 "
        Dim dt As DataTable = My_SELECT(myCon, Query, WSREC.DBDir)
        If dt.Rows.Count <> 0 Then
            For Each row As DataRow In dt.Rows
                ' The fields are written onto the caller's own object, so the caller sees them
                ' even without using the returned list. Concatenating with "" turns a DBNull
                ' column into an empty string before Trim.
                _EMRSsAadModel.Auto = row("aad_auto")
                _EMRSsAadModel.ReadmissionFlag = Trim(row("aad_jaeib") & "")
                _EMRSsAadModel.DischargeDate = Trim(row("aad_teymd") & "")
                _EMRSsAadModel.pJaeWonilsu = Trim(row("aad_ilsu") & "")
                _EMRSsAadModel.TransferDate1 = Trim(row("aad_junymd1") & "")
                _EMRSsAadModel.TransferExam1 = Trim(row("aad_junjin1") & "")
                _EMRSsAadModel.TransferDate2 = Trim(row("aad_junymd2") & "")
                _EMRSsAadModel.TransferExam2 = Trim(row("aad_junjin2") & "")
                _EMRSsAadModel.BoName = Trim(row("aad_boname") & "")
                _EMRSsAadModel.BoJuso = Trim(row("aad_bojuso") & "")
                _EMRSsAadModel.GuardianPhone = Trim(row("aad_botel") & "")
                _EMRSsAadModel.SkCode1 = Trim(row("aad_skcode1") & "")
                _EMRSsAadModel.SkCode2 = Trim(row("aad_skcode2") & "")
                _EMRSsAadModel.SkCode3 = Trim(row("aad_skcode3") & "")
                _EMRSsAadModel.SkCode4 = Trim(row("aad_skcode4") & "")
                ' aad_etc1 to aad_etc4 hold the fifth and sixth diagnosis codes and names.
                ' AddValues writes them into the same columns, so these two mappings must change
                ' together.
                _EMRSsAadModel.SkCode5 = Trim(row("aad_etc1") & "")
                _EMRSsAadModel.SkCode6 = Trim(row("aad_etc2") & "")
                _EMRSsAadModel.SuCode1 = Trim(row("aad_sucode1") & "")
                _EMRSsAadModel.SuCode2 = Trim(row("aad_sucode2") & "")
                _EMRSsAadModel.SkMyung1 = Trim(row("aad_skmyung1") & "")
                _EMRSsAadModel.SkMyung2 = Trim(row("aad_skmyung2") & "")
                _EMRSsAadModel.SkMyung3 = Trim(row("aad_skmyung3") & "")
                _EMRSsAadModel.SkMyung4 = Trim(row("aad_skmyung4") & "")
                _EMRSsAadModel.SkMyung5 = Trim(row("aad_etc3") & "")
                _EMRSsAadModel.SkMyung6 = Trim(row("aad_etc4") & "")
                _EMRSsAadModel.SuMyung1 = Trim(row("aad_sumyung1") & "")
                _EMRSsAadModel.SuMyung2 = Trim(row("aad_sumyung2") & "")
                _EMRSsAadModel.Recov = Trim(row("aad_recov") & "")
                _EMRSsAadModel.Impro = Trim(row("aad_impro") & "")
                _EMRSsAadModel.Notimpro = Trim(row("aad_notimpro") & "")
                _EMRSsAadModel.Nottrea = Trim(row("aad_nottrea") & "")
                _EMRSsAadModel.Disagain = Trim(row("aad_disagain") & "")
                _EMRSsAadModel.Dismori = Trim(row("aad_dismori") & "")
                _EMRSsAadModel.Infehos = Trim(row("aad_infehos") & "")
                _EMRSsAadModel.Post = Trim(row("aad_post") & "")
                _EMRSsAadModel.Infeadmi = Trim(row("aad_infeadmi") & "")
                _EMRSsAadModel.Under48 = Trim(row("aad_under48") & "")
                _EMRSsAadModel.Over48 = Trim(row("aad_over48") & "")
                _EMRSsAadModel.Neon = Trim(row("aad_neon") & "")
                _EMRSsAadModel.Mater = Trim(row("aad_mater") & "")
                _EMRSsAadModel.Within = Trim(row("aad_within") & "")
                _EMRSsAadModel.Anest = Trim(row("aad_anest") & "")
                _EMRSsAadModel.Autopsy = Trim(row("aad_autopsy") & "")
                _EMRSsAadModel.After = Trim(row("aad_after") & "")
                _EMRSsAadModel.YesNoAnswer = Trim(row("aad_yesno") & "")
                _EMRSsAadModel.Folymd = Trim(row("aad_folymd") & "")
                _EMRSsAadModel.Recymd = Trim(row("aad_recymd") & "")
                _EMRSsAadModel.Staff = Trim(row("aad_staff") & "")
                _EMRSsAadModel.ResultRecord = Trim(row("aad_rra") & "")

                _EMRSsAadModel.pChart = Trim(row("aad_chart") & "")
                _EMRSsAadModel.PatientType = Trim(row("aad_yuhyung") & "")
                _EMRSsAadModel.pName = Trim(row("aad_suname") & "")
                _EMRSsAadModel.pAge = Trim(row("aad_nai") & "")
                _EMRSsAadModel.pGender = Trim(row("aad_sex") & "")
                _EMRSsAadModel.pJinchal = Trim(row("aad_jinchal") & "")
                _EMRSsAadModel.BirthDate = Trim(row("aad_bs") & "")
                _EMRSsAadModel.PatientPhone = Trim(row("aad_tel") & "")
                _EMRSsAadModel.pJuso = Trim(row("aad_juso") & "")
                _EMRSsAadModel.AdmissionDate = Trim(row("aad_ibymd") & "")
                _EMRSsAadModel.NowYmd = Trim(row("aad_ymd") & "")

                ' The item added is the same object the caller passed in, not a copy.
                list.Add(_EMRSsAadModel)
            Next
            Return list
        Else
            Return Nothing
        End If

    End Function

    ''' <summary>
    ''' Lists every saved record of the chart, newest first, as a formatted date, pJinchal and the
    ''' key. IDG starts at 0 as the row index.
    ''' </summary>
    Sub HistoryLoad(_EMRSsAadModel As EMRSsAadModel, SvHis As SheetView) Implements IAdmissionRecord.HistoryLoad
        Dim IDG As Integer
        Dim Query As String, vYmd As String

        ' The rows are cleared before the query runs, so a chart with no records leaves the sheet
        ' empty.
        SvHis.RowCount = 0

        Query = String.Format(" SELECT aad_auto, aad_ymd, aad_jinchal FROM ssaad 
             WHERE aad_chart = '{0}'
             ORDER BY aad_ymd DESC ", SqlEscape(_EMRSsAadModel.pChart))

        Dim dt As DataTable = My_SELECT(myCon, Query, WSREC.DBDir)
        If dt.Rows.Count = 0 Then Exit Sub

        SvHis.RowCount = dt.Rows.Count
        For Each row As DataRow In dt.Rows
            vYmd = Format(Val(row("aad_ymd")), "0000-00-00")
            CellX(SvHis, IDG, "과거력").Value = vYmd
            CellX(SvHis, IDG, "진료실").Value = row("aad_jinchal")
            ' The stored aad_auto is the key value that pDataList accepts in the model's Auto to
            ' load one record directly.
            CellX(SvHis, IDG, "Auto").Value = row("aad_auto")
            IDG = IDG + 1
        Next

        dt = Nothing
    End Sub

    ''' <summary>
    ''' Returns sk_kormyung of the first sk row with this code, or Nothing. Assigning the function
    ''' name and then calling Exit Function has the same effect as Return Nothing.
    ''' </summary>
    Public Function skResult(skCode As String) As String Implements IAdmissionRecord.skResult
        Dim Query As String = String.Format(" SELECT * FROM sk where sk_code = '{0}' ", SqlEscape(skCode))

        Dim dt As DataTable = My_SELECT(myCon, Query, WSREC.DBDir)
        If dt.Rows.Count = 0 Then
            skResult = Nothing
            Exit Function
        End If

        Return dt.Rows.Item(0)("sk_kormyung")

    End Function

    ''' <summary>
    ''' Returns jk_kormyung from the yj row for this code with the newest jk_ymd, or Nothing when
    ''' there is none.
    ''' </summary>
    Public Function ysResult(yscode As String) As String Implements IAdmissionRecord.ysResult
        Dim Query As String = String.Format(" SELECT ys_code, jk_kormyung FROM yj
             WHERE ys_code = '{0}' ORDER BY jk_ymd DESC ", SqlEscape(yscode))

        Dim dt As DataTable = My_SELECT(myCon, Query, WSREC.DBDir)
        If dt.Rows.Count = 0 Then
            Return Nothing
        End If

        Return dt.Rows.Item(0)("jk_kormyung")

    End Function

    ''' <summary>
    ''' Writes one ssaad record as a single INSERT that becomes an UPDATE when the row collides with
    ''' an existing key. It returns True when the statement runs and False when building or running
    ''' it throws.
    ''' </summary>
    Public Function Save(_EMRSsAadModel As EMRSsAadModel) As Boolean Implements IAdmissionRecord.Save
        _querys = New List(Of String)()
        AddValues(_EMRSsAadModel)

        If _querys.Count = 0 Then
            Return False
        End If

        Try
            ' The UPDATE list leaves out aad_chart, aad_yuhyung, aad_suname, aad_nai, aad_jinchal,
            ' aad_tel, aad_bs, aad_ibymd, aad_check and the columns that are always blank, so on
            ' an existing row those columns keep their stored values. String.Join places the tuple
            ' or tuples from _querys after VALUES.
            Dim query As String = String.Format(" INSERT INTO ssaad ( aad_auto, aad_itauto, aad_ymd, aad_chart, aad_yuhyung, aad_suname, aad_check, aad_nai, aad_sex, aad_jumin, aad_jinchal, aad_tel, aad_bs, 
             aad_juso, aad_ibymd, aad_jaeib, aad_teymd, aad_ilsu, aad_junymd1, aad_junjin1, aad_junymd2, aad_junjin2, aad_boname, aad_bojuso, aad_botel,
             aad_skcode1, aad_skcode2, aad_skcode3, aad_skcode4, aad_skmyung1, aad_skmyung2, aad_skmyung3, aad_skmyung4, aad_sucode1, aad_sucode2, aad_sumyung1, aad_sumyung2,
             aad_recov, aad_impro, aad_notimpro, aad_nottrea, aad_disagain, aad_dismori, aad_infehos, aad_post, aad_infeadmi, aad_under48, aad_over48, aad_neon,
             aad_mater, aad_within, aad_anest, aad_after, aad_autopsy, aad_yesno, aad_folymd, aad_recymd, aad_resi, aad_staff, aad_rra, aad_username,
             aad_etc1, aad_etc2, aad_etc3, aad_etc4, aad_etc5 
             ) VALUES {0}
             ON DUPLICATE KEY UPDATE
             aad_sex = VALUES(aad_sex),
             aad_ymd = VALUES(aad_ymd),
             aad_juso = VALUES(aad_juso),
             aad_jaeib = VALUES(aad_jaeib),
             aad_teymd = VALUES(aad_teymd),
             aad_ilsu = VALUES(aad_ilsu),
             aad_junymd1 = VALUES(aad_junymd1),
             aad_junjin1 = VALUES(aad_junjin1),
             aad_junymd2 = VALUES(aad_junymd2),
             aad_junjin2 = VALUES(aad_junjin2),
             aad_boname = VALUES(aad_boname),
             aad_bojuso = VALUES(aad_bojuso),
             aad_botel = VALUES(aad_botel),
             aad_skcode1 = VALUES(aad_skcode1),
             aad_skcode2 = VALUES(aad_skcode2),
             aad_skcode3 = VALUES(aad_skcode3),
             aad_skcode4 = VALUES(aad_skcode4),
             aad_skmyung1 = VALUES(aad_skmyung1),
             aad_skmyung2 = VALUES(aad_skmyung2),
             aad_skmyung3 = VALUES(aad_skmyung3),
             aad_skmyung4 = VALUES(aad_skmyung4),
             aad_sucode1 = VALUES(aad_sucode1),
             aad_sucode2 = VALUES(aad_sucode2),
             aad_sumyung1 = VALUES(aad_sumyung1),
             aad_sumyung2 = VALUES(aad_sumyung2),
             aad_recov = VALUES(aad_recov),
             aad_impro = VALUES(aad_impro),
             aad_notimpro = VALUES(aad_notimpro),
             aad_nottrea = VALUES(aad_nottrea),
             aad_disagain = VALUES(aad_disagain),
             aad_dismori = VALUES(aad_dismori),
             aad_infehos = VALUES(aad_infehos),
             aad_post = VALUES(aad_post),
             aad_infeadmi = VALUES(aad_infeadmi),
             aad_under48 = VALUES(aad_under48),
             aad_over48 = VALUES(aad_over48),
             aad_neon = VALUES(aad_neon),
             aad_mater = VALUES(aad_mater),
             aad_within = VALUES(aad_within),
             aad_anest = VALUES(aad_anest),
             aad_after = VALUES(aad_after),
             aad_autopsy = VALUES(aad_autopsy),
             aad_yesno = VALUES(aad_yesno),
             aad_folymd = VALUES(aad_folymd),
             aad_recymd = VALUES(aad_recymd),
             aad_staff = VALUES(aad_staff),
             aad_rra = VALUES(aad_rra),
             aad_username = VALUES(aad_username),
             aad_etc1 = VALUES(aad_etc1),
             aad_etc2 = VALUES(aad_etc2),
             aad_etc3 = VALUES(aad_etc3),
             aad_etc4 = VALUES(aad_etc4) ", String.Join(",", _querys))

            My_EXECUTE(myCon, query, WSREC.DBDir)
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Appends one value tuple to _querys in the exact column order of Save's INSERT. Adding or
    ''' moving a column means changing both lists together.
    ''' </summary>
    Public Sub AddValues(_EMRSsAadModel As EMRSsAadModel) Implements IAdmissionRecord.AddValues
        ' Auto goes in unquoted as a number. aad_itauto, aad_jumin, aad_resi and aad_etc5 are
        ' always blank, and aad_check is always '1', which is what pDataList and ssaadSeek filter
        ' on. Placeholders 57 to 60 carry SkCode5, SkCode6, SkMyung5 and SkMyung6 into aad_etc1 to
        ' aad_etc4.
        Dim query = String.Format(" 
    (
      {0}, '', '{1}', '{2}', '{3}', '{4}',
      '1', '{5}', '{6}', '', '{7}', '{8}', '{9}',
      '{10}', '{11}', '{12}', '{13}', '{14}',
      '{15}', '{16}', '{17}', '{18}', '{19}',
      '{20}', '{21}', '{22}', '{23}', '{24}',
      '{25}', '{26}', '{27}', '{28}', '{29}',
      '{30}', '{31}', '{32}', '{33}', '{34}',
      '{35}', '{36}', '{37}', '{38}', '{39}',
      '{40}', '{41}', '{42}', '{43}', '{44}',
      '{45}', '{46}', '{47}', '{48}', '{49}', '{50}',
      '{51}', '{52}', '{53}', '', '{54}', '{55}', 
      '{56}', '{57}', '{58}', '{59}', '{60}', ''
    ) ", _EMRSsAadModel.Auto, SqlEscape(_EMRSsAadModel.NowYmd), SqlEscape(_EMRSsAadModel.pChart), SqlEscape(_EMRSsAadModel.PatientType), SqlEscape(_EMRSsAadModel.pName),
        SqlEscape(_EMRSsAadModel.pAge), SqlEscape(_EMRSsAadModel.pGender), SqlEscape(_EMRSsAadModel.pJinchal), SqlEscape(_EMRSsAadModel.PatientPhone), SqlEscape(_EMRSsAadModel.BirthDate),
        SqlEscape(_EMRSsAadModel.pJuso), SqlEscape(_EMRSsAadModel.AdmissionDate), SqlEscape(_EMRSsAadModel.ReadmissionFlag), SqlEscape(_EMRSsAadModel.DischargeDate), SqlEscape(_EMRSsAadModel.pJaeWonilsu),
        SqlEscape(_EMRSsAadModel.TransferDate1), SqlEscape(_EMRSsAadModel.TransferExam1), SqlEscape(_EMRSsAadModel.TransferDate2), SqlEscape(_EMRSsAadModel.TransferExam2), SqlEscape(_EMRSsAadModel.BoName),
        SqlEscape(_EMRSsAadModel.BoJuso), SqlEscape(_EMRSsAadModel.GuardianPhone), SqlEscape(_EMRSsAadModel.SkCode1), SqlEscape(_EMRSsAadModel.SkCode2), SqlEscape(_EMRSsAadModel.SkCode3),
        SqlEscape(_EMRSsAadModel.SkCode4), SqlEscape(_EMRSsAadModel.SkMyung1), SqlEscape(_EMRSsAadModel.SkMyung2), SqlEscape(_EMRSsAadModel.SkMyung3), SqlEscape(_EMRSsAadModel.SkMyung4),
        SqlEscape(_EMRSsAadModel.SuCode1), SqlEscape(_EMRSsAadModel.SuCode2), SqlEscape(_EMRSsAadModel.SuMyung1), SqlEscape(_EMRSsAadModel.SuMyung2), SqlEscape(_EMRSsAadModel.Recov),
        SqlEscape(_EMRSsAadModel.Impro), SqlEscape(_EMRSsAadModel.Notimpro), SqlEscape(_EMRSsAadModel.Nottrea), SqlEscape(_EMRSsAadModel.Disagain), SqlEscape(_EMRSsAadModel.Dismori),
        SqlEscape(_EMRSsAadModel.Infehos), SqlEscape(_EMRSsAadModel.Post), SqlEscape(_EMRSsAadModel.Infeadmi), SqlEscape(_EMRSsAadModel.Under48), SqlEscape(_EMRSsAadModel.Over48),
        SqlEscape(_EMRSsAadModel.Neon), SqlEscape(_EMRSsAadModel.Mater), SqlEscape(_EMRSsAadModel.Within), SqlEscape(_EMRSsAadModel.Anest), SqlEscape(_EMRSsAadModel.After),
        SqlEscape(_EMRSsAadModel.Autopsy), SqlEscape(_EMRSsAadModel.YesNoAnswer), SqlEscape(_EMRSsAadModel.Folymd), SqlEscape(_EMRSsAadModel.Recymd), SqlEscape(_EMRSsAadModel.Staff),
        SqlEscape(_EMRSsAadModel.ResultRecord), SqlEscape(_EMRSsAadModel.UserName),
        SqlEscape(_EMRSsAadModel.SkCode5), SqlEscape(_EMRSsAadModel.SkCode6), SqlEscape(_EMRSsAadModel.SkMyung5), SqlEscape(_EMRSsAadModel.SkMyung6))
        ' If Save has never run, _querys is Nothing and this line throws.
        _querys.Add(query)
    End Sub

    ''' <summary>
    ''' Returns the key of the first ssaad row for this chart and date. Return Nothing in an Integer
    ''' function yields 0, and pDataList reads 0 as "look up by chart instead".
    ''' </summary>
    Public Function GetSsaadAuto(Ymd As String, Chart As String) As Integer Implements IAdmissionRecord.GetSsaadAuto
        Dim Query As String = String.Format(" SELECT aad_auto FROM ssaad WHERE aad_ymd = '{0}' AND aad_chart = '{1}' ", SqlEscape(Ymd), SqlEscape(Chart))
        Dim dt As DataTable = My_SELECT(myCon, Query, WSREC.DBDir)
        If dt.Rows.Count = 0 Then
            Return Nothing
        End If

        Return dt.Rows.Item(0)("aad_auto")

    End Function

    ''' <summary>
    ''' Fills the sheet with every dntp entry whose dntp_dc is not '1'. The sheet is cleared first,
    ''' so no matches leaves it empty.
    ''' </summary>
    Public Sub DnTPListLoad(Sv As SheetView) Implements IAdmissionRecord.DnTPListLoad
        Dim IDG As Integer

        Sv.RowCount = 0

        Dim Query = " SELECT * FROM dntp WHERE dntp_dc <> '1' "
        Dim dt As DataTable = My_SELECT(myCon, Query, WSREC.DBDir)
        If dt.Rows.Count = 0 Then Exit Sub

        Sv.RowCount = dt.Rows.Count

        With Sv
            For Each row As DataRow In dt.Rows
                CellX(Sv, IDG, "코드").Value = row("dntp_code")
                CellX(Sv, IDG, "내용").Value = row("dntp_myung")
                IDG = IDG + 1
            Next
        End With
    End Sub

    ''' <summary>
    ''' REPLACE removes any row that collides on a unique key and inserts the new one. Because
    ''' dntp_dc is set to blank, a replaced entry shows up again in DnTPListLoad.
    ''' </summary>
    Public Sub DnTPSave(ID As String, Code As String, Contents As String) Implements IAdmissionRecord.DnTPSave
        Dim Query = String.Format(" REPLACE INTO dntp (dntp_code, dntp_myung, dntp_dc, dntp_user) VALUES (
             '{0}', '{1}', '', '{2}') ", SqlEscape(Code), SqlEscape(Contents), SqlEscape(ID))
        My_EXECUTE(myCon, Query, WSREC.DBDir)

    End Sub

    ''' <summary>
    ''' Reports whether a checked record exists for the given chart, patient type and date.
    ''' </summary>
    Public Function ssaadSeek(Ymd As String, Chart As String, Yuhyung As String) As Boolean Implements IAdmissionRecord.ssaadSeek
        Dim Query As String = String.Format(" SELECT 1 FROM ssaad
             WHERE aad_chart = '{0}'
             AND aad_yuhyung = '{1}'
             AND aad_check = '1'
             AND aad_ymd = '{2}' ", SqlEscape(Chart), SqlEscape(Yuhyung), SqlEscape(Ymd))
        Dim dt As DataTable = My_SELECT(myCon, Query, WSREC.DBDir)
        If dt.Rows.Count = 0 Then
            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Unlike ssaadSeek, this deletes every row of the chart on that date, whatever its aad_yuhyung
    ''' or aad_check.
    ''' </summary>
    Public Sub SsAadDel(Ymd As String, Chart As String) Implements IAdmissionRecord.SsAadDel
        Dim Query As String = String.Format(" DELETE FROM ssaad
             WHERE aad_chart = '{0}'
             AND aad_ymd = '{1}' ", SqlEscape(Chart), SqlEscape(Ymd))
        My_EXECUTE(myCon, Query, WSREC.DBDir)

    End Sub

    ''' <summary>
    ''' Builds the form on the active sheet of the spread that is passed in, then prints it. Layout
    ''' is suspended during the many cell changes and resumed before printNow runs.
    ''' </summary>
    Public Sub PrintSsAaD(sprObj As FpSpread, _EMRSsAadModel As EMRSsAadModel) Implements IAdmissionRecord.PrintSsAaD
        sprObj.SuspendLayout()

        Dim pFont As New Font("돋움", 11)
        Dim pImage As Image = Nothing
        Dim SignName As String = ""

        ' Turns an eight-character yyyyMMdd into yyyy.MM.dd. Any other length, and any value whose
        ' year is 0001, prints as blank.
        Dim YmdConv = Function(Ymd As String)
                          Dim rtn As String
                          If Ymd <> "" AndAlso Len(Ymd) = 8 Then
                              If Left(Ymd, 4) = "0001" Then
                                  rtn = ""
                              Else
                                  rtn = Mid(Ymd, 1, 4) + "." + Mid(Ymd, 5, 2) + "." + Mid(Ymd, 7, 2)
                              End If
                          Else
                              rtn = ""
                          End If

                          Return rtn
                      End Function

        ' Returns kt_myung for the kt row whose code starts with 16 and ends with the given two
        ' characters, or an empty string when there is none.
        Dim KwamokConv = Function(Kcode As String)
                             Dim qty As String = ""
                             Dim Query As String = " SELECT kt_myung FROM kt "
                             Query += vbLf + " WHERE left(kt_code,2) = '16'"
                             Query += vbLf + " AND right(kt_code, 2) = '" & SqlEscape(Kcode) & "'"
                             Dim dt As DataTable = My_SELECT(myCon, Query, WSREC.DBDir)
                             If dt.Rows.Count > 0 Then
                                 Dim row As DataRow() = dt.Select()
                                 qty = Trim(row(0)("kt_myung")) & ""
                             End If

                             dt = Nothing
                             Return qty
                         End Function

        With sprObj.ActiveSheet
            ' A 46-row by 50-column grid with no grid lines. The AddSpanSet and CheckBoxSet calls
            ' below place content by row, column and span, so changing these counts or the row
            ' heights shifts the whole layout.
            .RowCount = 46
            .ColumnCount = 50

            .HorizontalGridLine = New GridLine(FarPoint.Win.Spread.GridLineType.None)
            .VerticalGridLine = New GridLine(FarPoint.Win.Spread.GridLineType.None)
            .PrintInfo.Margin.Left = 10
            .PrintInfo.Margin.Right = 10
            .PrintInfo.Margin.Top = 10
            .PrintInfo.Margin.Bottom = 10
            .PrintInfo.Orientation = PrintOrientation.Portrait
            .Rows.Item(1, 5).Height = 25
            .Rows.Item(6, 34).Height = 40
            .Columns.Item(1, 49).Width = 18

            .Cells(0, 49).Value = " "

            AddSpanSet(sprObj.ActiveSheet, 3, 17, 2, 31, "입 퇴 원 기 록 지", New Font("돋움", 22, FontStyle.Bold), 2, 2)
            AddSpanSet(sprObj.ActiveSheet, 5, 17, 2, 31, "ADMISSION AND DISCHARGE", New Font("돋움", 16, FontStyle.Bold), 2, 2)
            AddSpanSet(sprObj.ActiveSheet, 7, 17, 1, 3, "주 소 :", pFont, 1, 2)
            AddSpanSet(sprObj.ActiveSheet, 7, 20, 1, 28, _EMRSsAadModel.pJuso, pFont, 1, 2)

            AddSpanSet(sprObj.ActiveSheet, 3, 1, 1, 5, "등록번호 :", pFont, 1, 2)
            AddSpanSet(sprObj.ActiveSheet, 3, 6, 1, 11, _EMRSsAadModel.pChart, pFont, 1, 2)
            AddSpanSet(sprObj.ActiveSheet, 4, 1, 1, 5, "수진자명 :", pFont, 1, 2)
            AddSpanSet(sprObj.ActiveSheet, 4, 6, 1, 11, _EMRSsAadModel.pName, pFont, 1, 2)
            AddSpanSet(sprObj.ActiveSheet, 5, 1, 1, 5, "주민번호 :", pFont, 1, 2)
            AddSpanSet(sprObj.ActiveSheet, 5, 6, 1, 11, Format(Val(wjJuminSeek(_EMRSsAadModel.pChart, "")), "000000-0000000"), pFont, 1, 2)

            AddSpanSet(sprObj.ActiveSheet, 6, 1, 1, 3, "나이 :", pFont, 1, 2)
            AddSpanSet(sprObj.ActiveSheet, 6, 4, 1, 5, _EMRSsAadModel.pAge, pFont, 1, 2)
            AddSpanSet(sprObj.ActiveSheet, 6, 9, 1, 3, "성별 :", pFont, 1, 2)
            AddSpanSet(sprObj.ActiveSheet, 6, 12, 1, 5, _EMRSsAadModel.pGender, pFont, 1, 2)

            AddSpanSet(sprObj.ActiveSheet, 7, 1, 1, 3, "병동 :", pFont, 1, 2)
            AddSpanSet(sprObj.ActiveSheet, 7, 4, 1, 5, Mid(_EMRSsAadModel.BirthDate, 1, 3), pFont, 1, 2)
            AddSpanSet(sprObj.ActiveSheet, 7, 9, 1, 3, "병실 :", pFont, 1, 2)
            AddSpanSet(sprObj.ActiveSheet, 7, 12, 1, 5, Mid(_EMRSsAadModel.BirthDate, 5, 4), pFont, 1, 2)

            With _EMRSsAadModel
                ' Flag "1" ticks the first box and any other value ticks the second, so exactly
                ' one of the pair is always ticked.
                CheckBoxSet(sprObj.ActiveSheet, 8, 2, 1, 4, "재입원", pFont, IIf(.ReadmissionFlag = "1", True, False), 1, 2, "L")
                CheckBoxSet(sprObj.ActiveSheet, 8, 9, 1, 3, "입원", pFont, IIf(.ReadmissionFlag <> "1", True, False), 1, 2, "L")

                ' Each box is ticked only for its own two-digit PatientType code, 04 to 09. Any
                ' other code leaves all six unticked.
                CheckBoxSet(sprObj.ActiveSheet, 8, 15, 1, 3, "보험", pFont, IIf(.PatientType = "04", True, False), 1, 2, "L")
                CheckBoxSet(sprObj.ActiveSheet, 8, 21, 1, 3, "급여", pFont, IIf(.PatientType = "05", True, False), 1, 2, "L")
                CheckBoxSet(sprObj.ActiveSheet, 8, 27, 1, 3, "일반", pFont, IIf(.PatientType = "06", True, False), 1, 2, "L")
                CheckBoxSet(sprObj.ActiveSheet, 8, 33, 1, 3, "자보", pFont, IIf(.PatientType = "07", True, False), 1, 2, "L")
                CheckBoxSet(sprObj.ActiveSheet, 8, 39, 1, 3, "산재", pFont, IIf(.PatientType = "08", True, False), 1, 2, "L")
                CheckBoxSet(sprObj.ActiveSheet, 8, 45, 1, 3, "기타", pFont, IIf(.PatientType = "09", True, False), 1, 2, "L")

                AddSpanSet(sprObj.ActiveSheet, 9, 2, 1, 4, "입원일자 :", pFont, 1, 2)
                AddSpanSet(sprObj.ActiveSheet, 9, 6, 1, 5, YmdConv(.AdmissionDate), pFont, 2, 2)
                AddSpanSet(sprObj.ActiveSheet, 9, 20, 1, 4, "퇴원일자 :", pFont, 1, 2)
                AddSpanSet(sprObj.ActiveSheet, 9, 24, 1, 5, YmdConv(.DischargeDate), pFont, 2, 2)
                AddSpanSet(sprObj.ActiveSheet, 9, 38, 1, 4, "재원일수 :", pFont, 1, 2)
                AddSpanSet(sprObj.ActiveSheet, 9, 42, 1, 3, .pJaeWonilsu, pFont, 2, 2)

                AddSpanSet(sprObj.ActiveSheet, 10, 2, 1, 4, "전과일자 :", pFont, 1, 2)
                AddSpanSet(sprObj.ActiveSheet, 10, 6, 1, 5, YmdConv(.TransferDate1), pFont, 2, 2)
                ' The transfer-exam value is first passed through KwamokSeek with its transfer
                ' date, and KwamokConv then turns the result into a name.
                AddSpanSet(sprObj.ActiveSheet, 10, 11, 1, 14, KwamokConv(KwamokSeek(myCon, .TransferExam1, .TransferDate1)), pFont, 1, 2)

                AddSpanSet(sprObj.ActiveSheet, 10, 25, 1, 4, "전과일자 :", pFont, 1, 2)
                AddSpanSet(sprObj.ActiveSheet, 10, 29, 1, 5, YmdConv(.TransferDate2), pFont, 2, 2)
                AddSpanSet(sprObj.ActiveSheet, 10, 34, 1, 14, KwamokConv(KwamokSeek(myCon, .TransferExam2, .TransferDate2)), pFont, 1, 2)

                AddSpanSet(sprObj.ActiveSheet, 11, 2, 1, 6, "연고자 성명 :", pFont, 1, 2)
                AddSpanSet(sprObj.ActiveSheet, 11, 8, 1, 18, .BoName, pFont, 1, 2)
                AddSpanSet(sprObj.ActiveSheet, 11, 26, 1, 3, "전 화 :", pFont, 1, 2)
                ' GuardianPhone is formatted by TelDisplay, so it should be stored as digits only.
                AddSpanSet(sprObj.ActiveSheet, 11, 29, 1, 19, TelDisplay(.GuardianPhone), pFont, 1, 2)
                AddSpanSet(sprObj.ActiveSheet, 12, 2, 1, 6, "연고자 주소 :", pFont, 1, 2)
                AddSpanSet(sprObj.ActiveSheet, 12, 8, 1, 41, .BoJuso, pFont, 1, 2)

                AddSpanSet(sprObj.ActiveSheet, 13, 2, 2, 35, "Final Diagnosis", New Font("돋움", 15, FontStyle.Bold), 2, 2)
                AddSpanSet(sprObj.ActiveSheet, 13, 37, 2, 11, "Code", New Font("돋움", 15, FontStyle.Bold), 2, 2)

                Dim listSkMyung As New List(Of String)
                Dim listSkCode As New List(Of String)
                For i As Integer = 1 To 6
                    Dim propertyNameSkMyung As String = $"SkMyung{i}"
                    ' The property names are built as text and read by reflection. Renaming
                    ' SkMyung1–6, SkCode1–6, SuMyung1–2 or SuCode1–2 makes GetProperty return
                    ' Nothing and throw here, and DirectCast requires each of them to be a String.
                    Dim propertyValueSkMyung As String = DirectCast(_EMRSsAadModel.GetType().GetProperty(propertyNameSkMyung).GetValue(_EMRSsAadModel), String)
                    listSkMyung.Add(propertyValueSkMyung)
                    Dim propertyNameSkCode As String = $"SkCode{i}"
                    Dim propertyValueSkCode As String = DirectCast(_EMRSsAadModel.GetType().GetProperty(propertyNameSkCode).GetValue(_EMRSsAadModel), String)
                    listSkCode.Add(propertyValueSkCode)
                Next
                For i As Integer = 1 To 6
                    ' The six diagnoses go in rows 15 to 20: the number in columns 1–2, the name
                    ' from column 3 and the code from column 37.
                    AddSpanSet(sprObj.ActiveSheet, 14 + i, 1, 1, 2, CType(i, String), pFont, 2, 2)
                    AddSpanSet(sprObj.ActiveSheet, 14 + i, 3, 1, 34, listSkMyung(i - 1), pFont, 1, 2)
                    AddSpanSet(sprObj.ActiveSheet, 14 + i, 37, 1, 12, listSkCode(i - 1), pFont, 1, 2)
                Next

                AddSpanSet(sprObj.ActiveSheet, 21, 2, 2, 35, "Diagnosis And Therapeutic Procedures", New Font("돋움", 15, FontStyle.Bold), 2, 2)

                Dim listSuMyung As New List(Of String)
                Dim listSuCode As New List(Of String)
                For i As Integer = 1 To 2
                    Dim propertyNameSuMyung As String = $"SuMyung{i}"
                    Dim propertyValueSuMyung As String = DirectCast(_EMRSsAadModel.GetType().GetProperty(propertyNameSuMyung).GetValue(_EMRSsAadModel), String)
                    listSuMyung.Add(propertyValueSuMyung)
                    Dim propertyNameSuCode As String = $"SuCode{i}"
                    Dim propertyValueSuCode As String = DirectCast(_EMRSsAadModel.GetType().GetProperty(propertyNameSuCode).GetValue(_EMRSsAadModel), String)
                    listSuCode.Add(propertyValueSuCode)
                Next
                For i As Integer = 1 To 2
                    ' The two procedures fill rows 23 and 24 with the same column layout as the
                    ' diagnoses.
                    AddSpanSet(sprObj.ActiveSheet, 22 + i, 1, 1, 2, CType(i, String), pFont, 2, 2)
                    AddSpanSet(sprObj.ActiveSheet, 22 + i, 3, 1, 34, listSuMyung(i - 1), pFont, 1, 2)
                    AddSpanSet(sprObj.ActiveSheet, 22 + i, 37, 1, 12, listSuCode(i - 1), pFont, 1, 2)
                Next

                AddSpanSet(sprObj.ActiveSheet, 25, 2, 1, 4, "Result :", pFont, 1, 2)
                CheckBoxSet(sprObj.ActiveSheet, 25, 7, 1, 10, "Recover", pFont, IIf(.Recov = "1", True, False), 1, 2, "L")
                CheckBoxSet(sprObj.ActiveSheet, 25, 22, 1, 10, "improved", pFont, IIf(.Impro = "1", True, False), 1, 2, "L")
                CheckBoxSet(sprObj.ActiveSheet, 25, 37, 1, 10, "Not improved", pFont, IIf(.Notimpro = "1", True, False), 1, 2, "L")

                CheckBoxSet(sprObj.ActiveSheet, 25, 7, 1, 10, "Recover", pFont, IIf(.Recov = "1", True, False), 1, 2, "L")
                CheckBoxSet(sprObj.ActiveSheet, 26, 7, 1, 11, "Not treated in hospital", pFont, IIf(.Nottrea = "1", True, False), 1, 2, "L")
                CheckBoxSet(sprObj.ActiveSheet, 26, 22, 1, 10, "Discharged against", pFont, IIf(.Disagain = "1", True, False), 1, 2, "L")
                CheckBoxSet(sprObj.ActiveSheet, 26, 37, 1, 11, "Discharged moribund", pFont, IIf(.Dismori = "1", True, False), 1, 2, "L")
                AddSpanSet(sprObj.ActiveSheet, 27, 2, 1, 4, "Infection :", pFont, 1, 2)
                CheckBoxSet(sprObj.ActiveSheet, 27, 7, 1, 11, "Infection in hospital", pFont, IIf(.Infehos = "1", True, False), 1, 2, "L")
                CheckBoxSet(sprObj.ActiveSheet, 27, 22, 1, 10, "Post-op, infection", pFont, IIf(.Post = "1", True, False), 1, 2, "L")
                CheckBoxSet(sprObj.ActiveSheet, 27, 37, 1, 11, "Infection on admission", pFont, IIf(.Infeadmi = "1", True, False), 1, 2, "L")

                AddSpanSet(sprObj.ActiveSheet, 28, 2, 1, 4, "Death :", pFont, 1, 2)
                CheckBoxSet(sprObj.ActiveSheet, 28, 7, 1, 10, "Under 48 hrs.", pFont, IIf(.Under48 = "1", True, False), 1, 2, "L")
                CheckBoxSet(sprObj.ActiveSheet, 28, 22, 1, 10, "Over 48 hrs.", pFont, IIf(.Over48 = "1", True, False), 1, 2, "L")
                CheckBoxSet(sprObj.ActiveSheet, 28, 37, 1, 11, "Neonatal death", pFont, IIf(.Neon = "1", True, False), 1, 2, "L")

                CheckBoxSet(sprObj.ActiveSheet, 29, 7, 1, 10, "Maternal death", pFont, IIf(.Mater = "1", True, False), 1, 2, "L")
                CheckBoxSet(sprObj.ActiveSheet, 29, 22, 1, 10, "Within 10 days POD", pFont, IIf(.Within = "1", True, False), 1, 2, "L")
                CheckBoxSet(sprObj.ActiveSheet, 30, 7, 1, 10, "Anesthesia death", pFont, IIf(.Anest = "1", True, False), 1, 2, "L")
                CheckBoxSet(sprObj.ActiveSheet, 30, 22, 1, 10, "After 10 days POD", pFont, IIf(.After = "1", True, False), 1, 2, "L")
                CheckBoxSet(sprObj.ActiveSheet, 30, 37, 1, 11, "Autopsy :", pFont, IIf(.Autopsy = "1", True, False), 1, 2, "L")
                ' Yes and No are ticked only when Autopsy is "1". Then YesNoAnswer "1" ticks Yes,
                ' "0" ticks No, and any other value ticks neither.
                CheckBoxSet(sprObj.ActiveSheet, 31, 41, 1, 3, "Yes", pFont, IIf(.Autopsy = "1" AndAlso .YesNoAnswer = "1", True, False), 1, 2, "L")
                CheckBoxSet(sprObj.ActiveSheet, 31, 45, 1, 3, "No", pFont, IIf(.Autopsy = "1" AndAlso .YesNoAnswer = "0", True, False), 1, 2, "L")

                AddSpanSet(sprObj.ActiveSheet, 31, 2, 1, 5, "Follow up", pFont, 1, 2)
                AddSpanSet(sprObj.ActiveSheet, 31, 12, 1, 5, YmdConv(.Folymd), pFont, 1, 2)

                AddSpanSet(sprObj.ActiveSheet, 32, 2, 1, 10, "Staff physician's sign", pFont, 1, 2)
                If .Staff <> "" Then
                    ' The staff signature name and image go only where SignLoad_member finds the
                    ' member. A name that is not found leaves the area empty.
                    If SignLoad_member(.Staff, SignName, pImage, DicUserSign) Then
                        AddSpanSet(sprObj.ActiveSheet, 32, 12, 1, 6, SignName, pFont, 1, 2)
                        ImageSet(sprObj.ActiveSheet, 32, 18, 1, 2, pImage)
                        ' SignLoad_member does not always overwrite both outputs (for example,
                        ' when the stored sign is DBNull), so they are cleared to keep this
                        ' signature from leaking into the R. R. A. block.
                        SignName = ""
                        pImage = Nothing
                    End If
                End If
                AddSpanSet(sprObj.ActiveSheet, 33, 2, 1, 10, "Record Completed", pFont, 1, 2)
                AddSpanSet(sprObj.ActiveSheet, 33, 12, 1, 5, YmdConv(.Recymd), pFont, 1, 2)

                AddSpanSet(sprObj.ActiveSheet, 32, 33, 1, 6, "R. R. A. sign", pFont, 1, 2)
                If .ResultRecord <> "" Then
                    If SignLoad_member(.ResultRecord, SignName, pImage, DicUserSign) Then
                        AddSpanSet(sprObj.ActiveSheet, 32, 40, 1, 6, SignName, pFont, 1, 2)
                        ImageSet(sprObj.ActiveSheet, 32, 46, 1, 2, pImage)
                        SignName = ""
                        pImage = Nothing
                    End If
                End If

                pImage = Nothing
                ' The logo from setup is used when present. Otherwise the name text from
                ' WKSREC(1).SangHo is spread across row 34.
                pImage = HLogoSeek("01")
                If Not pImage Is Nothing Then
                    ImageSet(sprObj.ActiveSheet, 34, 19, 1, 10, pImage)
                Else
                    AddSpanSet(sprObj.ActiveSheet, 34, 1, 1, 48, WKSREC(1).SangHo, pFont, 2, 2)
                End If

            End With

            BorderSet(sprObj.ActiveSheet, 3, 1, 7, 16, Nothing, True, True, True, False)
            For idx As Integer = 3 To 6
                BorderSet(sprObj.ActiveSheet, idx, 1, idx, 16, Nothing, False, False, False, True)
            Next
            BorderSet(sprObj.ActiveSheet, 8, 1, 33, 48, Nothing, True, False, True, True)

            ' Draws the horizontal rules row by row. Rows 15 to 19 and 23 start at column 3,
            ' leaving the number column open.
            For Each rowIdx As Integer In {7, 10, 12, 14, 15, 16, 17, 18, 19, 20, 22, 23, 24, 32, 33}
                Dim startIdx As Integer, endIdx As Integer
                Select Case rowIdx
                    ' Case 12 assigns nothing. VB keeps an uninitialised local declared in a loop
                    ' body across iterations, so row 12 reuses the 1-to-48 range set for row 10.
                    Case 12
                    Case 15 To 19, 23
                        startIdx = 3
                        endIdx = 48
                    Case 24
                        startIdx = 1
                        endIdx = 48
                    ' Row 32 gets only two short rules under the two signature names, and Continue
                    ' For skips the common call below.
                    Case 32
                        BorderSet(sprObj.ActiveSheet, rowIdx, 10, rowIdx, 15, Nothing, False, False, False, True)
                        BorderSet(sprObj.ActiveSheet, rowIdx, 40, rowIdx, 45, Nothing, False, False, False, True)
                        Continue For
                    Case Else
                        startIdx = 1
                        endIdx = 48
                End Select
                BorderSet(sprObj.ActiveSheet, rowIdx, startIdx, rowIdx, endIdx, Nothing, False, False, False, True)
            Next

            ' Vertical rules along columns 3 and 37, where the name and code spans start, for the
            ' diagnosis rows and the procedure rows.
            For Each colIdx As Integer In {3, 37}
                BorderSet(sprObj.ActiveSheet, 15, colIdx, 20, colIdx, Nothing, True, False, False, False)
                BorderSet(sprObj.ActiveSheet, 23, colIdx, 24, colIdx, Nothing, True, False, False, False)
            Next

        End With

        ' ResumeLayout is skipped for a disposed control, but printNow is still called.
        If sprObj IsNot Nothing AndAlso Not sprObj.IsDisposed Then
            sprObj.ResumeLayout()
        End If
        printNow(sprObj)
    End Sub
    ''' <summary>
    ''' Prints sheet 0 straight to the printer without preview, in portrait, centred across the page
    ''' and without headers, borders or colour.
    ''' </summary>
    Public Sub printNow(sprObj As FpSpread) Implements IAdmissionRecord.printNow

        ' These margins replace the ones PrintSsAaD set whenever the active sheet is sheet 0.
        Dim pPrintInfo As PrintInfo = sprObj.Sheets(0).PrintInfo

        pPrintInfo.Orientation = PrintOrientation.Portrait
        pPrintInfo.PrintType = PrintType.All
        pPrintInfo.Centering = FarPoint.Win.Spread.Centering.Horizontal
        pPrintInfo.ShowColumnHeader = PrintHeader.Hide
        pPrintInfo.ShowRowHeader = PrintHeader.Hide
        pPrintInfo.ShowBorder = False
        pPrintInfo.ShowColor = False
        pPrintInfo.Margin.Bottom = 20
        pPrintInfo.Margin.Left = 10
        pPrintInfo.Margin.Right = 0
        pPrintInfo.Margin.Top = 10

        Dim rules As SmartPrintRulesCollection = New SmartPrintRulesCollection

        ' The scale rule starts at 100% and steps down by 1% to no less than 30% so the form fits
        ' one page wide. Allowing up to 1000 pages tall leaves height unconstrained.
        rules.Add(New ScaleRule(ResetOption.All, 1, 0.3, 0.01))
        pPrintInfo.SmartPrintRules = rules
        pPrintInfo.SmartPrintPagesWide = 1
        pPrintInfo.SmartPrintPagesTall = 1000
        pPrintInfo.UseSmartPrint = True

        pPrintInfo.Preview = False

        sprObj.SafePrint(sprObj, 0)

    End Sub
    ''' <summary>
    ''' Finds a member by user_id or user_name and returns the name and signature image through
    ''' ByRef. It returns False only when a non-empty Id matches no row. An empty Id returns True
    ''' and leaves tName unchanged.
    ''' </summary>
    Public Function SignLoad_member(Id As String, ByRef tName As String, ByRef tImage As Image, Optional ByRef DicUserSign As Dictionary(Of String, Image) = Nothing) As Boolean
        Dim retV As Boolean

        Dim is_hasDic As Boolean = False
        ' A cache hit fills tImage right away and removes the need to read user_sign from the
        ' database.
        If DicUserSign IsNot Nothing AndAlso DicUserSign.Count > 0 Then
            is_hasDic = DicUserSign.TryGetValue(Id, tImage)
        End If

        retV = True
        If Id <> "" Then
            ' On a cache hit the query selects only user_name, so the user_sign column is absent
            ' from the result.
            Dim Query As String = " SELECT user_name" + If(is_hasDic, "", ", user_sign ") + " FROM member"
            Query += String.Format(" WHERE user_id = '{0}' OR user_name = '{1}' ", SqlEscape(Id), SqlEscape(Id))
            Dim dt As DataTable = My_SELECT(myCon, Query, WSREC.DBDir)
            If dt.Rows.Count > 0 Then
                Dim row As DataRow() = dt.Select()
                tName = Trim(row(0)("user_name") & "")
                ' AndAlso matters here: on a cache hit the missing user_sign column is never
                ' touched. A DBNull sign leaves tImage as it was.
                If is_hasDic = False AndAlso Not IsDBNull(row(0)("user_sign")) Then
                    tImage = ImgLoad(row(0)("user_sign"))
                    ' Because the dictionary is passed ByRef, one created here becomes the
                    ' caller's, which is how the controller's DicUserSign gets filled.
                    If DicUserSign Is Nothing Then
                        DicUserSign = New Dictionary(Of String, Image)
                    End If
                    If DicUserSign.ContainsKey(Id) = False Then
                        DicUserSign.Add(Id, tImage)
                    End If
                End If
                retV = True
            Else
                retV = False
            End If
            dt.Dispose()
            dt = Nothing
        End If

        Return retV
    End Function
    ''' <summary>
    ''' Takes the newest bsh admission joined to its it row for the chart and returns the admission
    ''' date, the end date and bsh_bscode, formatted. When nothing is found, all three become empty
    ''' strings.
    ''' </summary>
    Public Sub ibYmdSeek(Chart As String, ByRef ibYmd As String, ByRef Teymd As String,
                    ByRef bsCode As String) Implements IAdmissionRecord.ibYmdSeek
        Dim Query As String = String.Format(" SELECT it_ibymd, it_teymd, bsh_bscode FROM it, bsh WHERE it_chart = '{0}'
             AND it_chart = bsh_chart AND it_auto = bsh_itauto ORDER BY bsh_ibymd DESC LIMIT 1 ", SqlEscape(Chart))
        Dim dt As DataTable = My_SELECT(myCon, Query, WSREC.DBDir)
        If dt.Rows.Count <> 0 Then
            ibYmd = Format(Val(dt.Rows(0)("it_ibymd")), "0000-00-00")
            Teymd = Format(Val(dt.Rows(0)("it_teymd")), "0000-00-00")
            ' Val drops leading zeros, and the mask pads and splits the code into 3/4/2 digit
            ' groups.
            bsCode = Format(Val(dt.Rows(0)("bsh_bscode")), "000/0000/00")
        Else
            ibYmd = ""
            Teymd = ""
            bsCode = ""
        End If
    End Sub
    ''' <summary>
    ''' Reads the su_image setup row with su_no '040' for the given su_kwamok. It returns Nothing
    ''' when the row is missing or the image is DBNull.
    ''' </summary>
    Public Function HLogoSeek(Saup As String) As Image Implements IAdmissionRecord.HLogoSeek
        Dim pImage As Image = Nothing
        Dim Query As String = String.Format(" SELECT su_image FROM setup WHERE su_kwamok = '{0}' AND su_no = '040' ", SqlEscape(Saup))
        Dim dt As DataTable = My_SELECT(myCon, Query, WSREC.DBDir)
        If dt.Rows.Count() <> 0 Then
            If Not IsDBNull(dt.Rows(0)("su_image")) Then pImage = ImgLoad(dt.Rows(0)("su_image"))
            Return pImage
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Concatenating with "" turns Nothing or DBNull into an empty string before
    ''' MySqlHelper.EscapeString escapes it. The result is meant for use inside the single-quoted
    ''' literals of the queries above.
    ''' </summary>
    Private Shared Function SqlEscape(value As Object) As String
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(CStr(value & ""))
    End Function

End Class
