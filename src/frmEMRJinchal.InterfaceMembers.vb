Imports ComPublic
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon

' The IPublicMain/IPublicMainJin members frmEMRJinchal lacked, ported from its sister screens.
Partial Public Class frmEMRJinchal
    ' Opens the visit through JrSet (the screen's read); "" when the visit was loaded.
    Public Function jinryoRead(Saup As String, Weibgu As String, Chart As String, Ibymd As String, Yuhyung As String, Jinchal As String, Ymd As String,
                               Optional Chojae As String = "", Optional Gongsang As String = "", Optional jTime As String = "", Optional Yewe As String = "", Optional Chymd As String = "",
                               Optional nDuty As String = "", Optional examIndex As String = "", Optional ykAuto As Double = 0, Optional jdER As String = "", Optional bohunGubun As String = "00",
                               Optional itauto As Double = 0, Optional chauto As Double = 0, Optional seekTrue As Boolean = False) As String Implements IPublicMain.jinryoRead
        ' JrSet gets the arguments in its own order, with Ibymd moved after Gongsang; Saup, Weibgu
        ' and Chymd are not passed to it.
        JrSet(Chart, Yuhyung, Jinchal, Ymd, Chojae, Gongsang, Ibymd, jTime, Yewe, nDuty, examIndex, ykAuto, jdER, bohunGubun, itauto, chauto, seekTrue)
        ' After JrSet, an empty or blank chart box counts as no visit loaded, so "N" is returned.
        Return If(Trim(txt_Chart.Text) = "", "N", "")
    End Function

    ' 경과기록/의사지시기록 being written: save it (asking first unless saved automatically).
    Public Function DoctorRecord_WrittingCheck(Optional Gubun As String = "") As Boolean Implements IPublicMainJin.DoctorRecord_WrittingCheck
        ' With no Gubun passed, the selected tab picks it: TabItem8 gives "A" and TabItem11 gives
        ' "B". Any other tab leaves it empty, and the next check returns False.
        If Gubun = Nothing Then
            If sTab_DoctorRecords.SelectedTab Is TabItem8 Then Gubun = "A"
            If sTab_DoctorRecords.SelectedTab Is TabItem11 Then Gubun = "B"
        End If
        If Not (Gubun = "A" Or Gubun = "B") Then Return False
        Dim jrForm As frmDoctorRecords = If(Gubun = "A", frmElapsedRecord, frmDoctorRecord)
        Dim recordTitle As String = If(Gubun = "A", "경과기록지", "의사지시기록지")
        ' Nothing is saved, and False is returned, when the screen name ends in 수납등록 or the record
        ' has no changed text.
        If Strings.Right(PGNAME, 4) = "수납등록" OrElse Not jrForm.IsTextChanged Then Return False
        ' With automatic saving on, the question is skipped and the save goes ahead. Answering No
        ' discards the edits.
        If SettingsBool.진료실_경과기록자동저장 = False AndAlso Msg("작성중인 " & recordTitle & "가 존재 합니다." & vbCrLf & vbCrLf & "저장하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then
            jrForm.mCancel()
            Return False
        End If
        jrForm.mSave(JrRecord, False)
        ' mCancel also runs after a save, so the editor is reset on both paths. True means a save
        ' happened.
        jrForm.mCancel()
        Return True
    End Function

    Public Property ChkPulvState As Boolean Implements IPublicMainJin.ChkPulvState
        Get
            Return chkPulv.Checked
        End Get
        Set(value As Boolean)
            chkPulv.Checked = value
        End Set
    End Property

    ' "20" when 투석 is checked.
    Public ReadOnly Property buBCode As String Implements IPublicMainJin.buBCode
        Get
            ' Unchecked gives an empty string.
            Return If(chk투석.Checked, "20", "")
        End Get
    End Property
End Class
