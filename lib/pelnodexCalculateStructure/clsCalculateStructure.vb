' Stands in for the in-house library pelnodexCalculateStructure (also called cspCalculateStructure): the records
' the screens pass around. Text fields are String, amounts and counts Double; Initialize clears a record.
Namespace pelnodexCalculateStructure
    ''' <summary>
    ''' Holds no members of its own and only groups the record structures. Callers import it, as
    ''' UserCertificateList does, so the structures are named without the class prefix. Each
    ''' structure is a value type, so assigning one copies every field, and calling Initialize on a
    ''' copy clears only that copy.
    ''' </summary>
    Public Class clsCalculateStructure
        ' one visit (jr<yyyyMM>)
        Public Structure jrRecord
            ''' <summary>
            ''' Fields are declared ten to a line, and each Initialize line below clears the same
            ''' names in the same order. A field added here but left out of Initialize stays Nothing
            ''' after Initialize runs, not "".
            ''' </summary>
            Public birthDay, bohunGubun, Caltext, Chart, Cherbang, ChkTime, Chojae, Chung, DC, dcCert As String
            Public dcDate, dcSign, dcUser, Dd, disNumber, docCert, docDate, docSign, docUser, encType As String
            Public Etc1, Etc2, Etc3, Etc4, Etc5, Etc6, Etc7, Etc8, Etc9, Etc10 As String
            Public Etc11, Etc12, Etc13, Etc14, Etc15, Etc16, Etc17, Etc18, Etc19, Etc20 As String
            Public examIndex, Gaewol, Gongdong, Gongje, Gongsang, inCert, inDate, inSign, Jinchal, jinchalName As String
            Public jojeNotCalculate, Jongbl, Jr1, Jr2, Jr3, Jr4, Jr5, Jr6, Jr7, Jr8 As String
            Public Jr9, Jr10, Jr11, Jr12, Jr13, Jr14, Jr15, Jr16, Jr17, Jr18 As String
            Public Jr19, Jr20, jrEtc1, jrEtc2, jrEtc3, jrEtc4, jrEtc5, jrEtc6, jrEtc7, jrEtc8 As String
            Public jrEtc9, jrEtc10, Jumin, Jungno, Jy, Kwamok, NonConfront, notInfectSupervision, Np, patientIndex As String
            Public Piboname, Pulv, Saup, SaupKiho, Sex, signFile, Simsa, SisulKiho, sjGubun, sjHuhyu As String
            Public skCode, skKwamok, Stat, Suname, Time, upCert, upDate, upSign, upUser, Username As String
            Public Vcode, Weibgu, Yewe, Ymd, Yuhyung As String
            ''' <summary>
            ''' Numeric fields are Double. Initialize sets them to 0, which is also their value in a
            ''' freshly declared record, so Initialize changes only the String fields from their
            ''' defaults.
            ''' </summary>
            Public Age, Auto, Bigub, Bon, Chong, Chongto, Gigan, Gyobu, teChongto, Toyak As Double
            ''' <summary>
            ''' Run this before reading any text field. After Dim r As jrRecord, r.Chart is Nothing
            ''' and r.Age is 0. After r.Initialize(), r.Chart is "" and r.Age is still 0, so calls
            ''' such as r.Chart.Trim() no longer fail on a null reference.
            ''' </summary>
            Public Sub Initialize()
                ' The ten assignments on each line are joined with ":" and follow the declaration
                ' line of the same position.
                birthDay = "" : bohunGubun = "" : Caltext = "" : Chart = "" : Cherbang = "" : ChkTime = "" : Chojae = "" : Chung = "" : DC = "" : dcCert = ""
                dcDate = "" : dcSign = "" : dcUser = "" : Dd = "" : disNumber = "" : docCert = "" : docDate = "" : docSign = "" : docUser = "" : encType = ""
                Etc1 = "" : Etc2 = "" : Etc3 = "" : Etc4 = "" : Etc5 = "" : Etc6 = "" : Etc7 = "" : Etc8 = "" : Etc9 = "" : Etc10 = ""
                Etc11 = "" : Etc12 = "" : Etc13 = "" : Etc14 = "" : Etc15 = "" : Etc16 = "" : Etc17 = "" : Etc18 = "" : Etc19 = "" : Etc20 = ""
                examIndex = "" : Gaewol = "" : Gongdong = "" : Gongje = "" : Gongsang = "" : inCert = "" : inDate = "" : inSign = "" : Jinchal = "" : jinchalName = ""
                jojeNotCalculate = "" : Jongbl = "" : Jr1 = "" : Jr2 = "" : Jr3 = "" : Jr4 = "" : Jr5 = "" : Jr6 = "" : Jr7 = "" : Jr8 = ""
                Jr9 = "" : Jr10 = "" : Jr11 = "" : Jr12 = "" : Jr13 = "" : Jr14 = "" : Jr15 = "" : Jr16 = "" : Jr17 = "" : Jr18 = ""
                Jr19 = "" : Jr20 = "" : jrEtc1 = "" : jrEtc2 = "" : jrEtc3 = "" : jrEtc4 = "" : jrEtc5 = "" : jrEtc6 = "" : jrEtc7 = "" : jrEtc8 = ""
                jrEtc9 = "" : jrEtc10 = "" : Jumin = "" : Jungno = "" : Jy = "" : Kwamok = "" : NonConfront = "" : notInfectSupervision = "" : Np = "" : patientIndex = ""
                Piboname = "" : Pulv = "" : Saup = "" : SaupKiho = "" : Sex = "" : signFile = "" : Simsa = "" : SisulKiho = "" : sjGubun = "" : sjHuhyu = ""
                skCode = "" : skKwamok = "" : Stat = "" : Suname = "" : Time = "" : upCert = "" : upDate = "" : upSign = "" : upUser = "" : Username = ""
                ' This line finishes the Strings and starts the Doubles, so its zeros begin the
                ' numeric group declared separately above.
                Vcode = "" : Weibgu = "" : Yewe = "" : Ymd = "" : Yuhyung = "" : Age = 0 : Auto = 0 : Bigub = 0 : Bon = 0 : Chong = 0
                Chongto = 0 : Gigan = 0 : Gyobu = 0 : teChongto = 0 : Toyak = 0
            End Sub
        End Structure
        ' one order line (jy<yyyyMM>)
        Public Structure jyRecord
            ''' <summary>
            ''' Here Age and AgeDanwi are Strings, while jrRecord.Age is a Double. Moving an age
            ''' between the two records therefore needs a conversion, and implicit conversion of
            ''' non-numeric text to Double raises InvalidCastException.
            ''' </summary>
            Public accoutCheck, actCert, actDate, actUser, Age, AgeDanwi, Amp, bCode, Bigup, Bohoon As String
            Public Bs, Chamgo, Changed, Changeymd, Chart, Chim, DC, dcCert, dcDate, dCode As String
            Public dcReason, dcSign, dcUser, Dd, docCert, docDate, docKind, docMeonheo, docSign, docUser As String
            Public dpCode, dpGubun, Dur, durNumber, durReason, durType, erUse, Etc1, Etc2, Etc3 As String
            Public Etc4, Etc5, Etc6, Etc7, Etc8, Etc9, Etc10, Etc11, Etc12, Etc13 As String
            Public Etc14, Etc15, Extendcode, Gasan, ghChk, Giwang, Gonghyu, gsChk, Gu, Gumsaymd As String
            Public hCode, HotkeyChontoFix, hyMediCheck, Hyul1, Hyul2, Hyul3, inCert, inJinchal, inSign, jCode As String
            Public JGubun, Jinchal, JunyongMyung, Jy1, Jy2, Jy3, Jy4, Jy5, Jy6, Jy7 As String
            Public Jy8, Jy9, Jy10, Jy11, Jy12, Jy13, Jy14, Jy15, Jy16, Jy17 As String
            Public Jy18, Jy19, Jy20, Jy21, Jy22, Jy23, Jy24, Jy25, Jy26, Jy27 As String
            Public Jy28, Jy29, Jy30, Jy31, Jy32, Jy33, Jy34, Jy35, Jy36, Jy37 As String
            Public Jy38, Jy39, Jy40, jyEtc1, jyEtc2, jyEtc3, jyEtc4, jyEtc5, jyEtc6, jyEtc7 As String
            Public jyEtc8, jyEtc9, jyEtc10, maChk, mcCode, mCode, Myung, naiChk, noinChk, NotJumsu As String
            Public NotLDRG, oChamgo, odpCode, odpGubun, oExtendcode, oGiwang, oGonghyu, oGsChk, oGu, OrderDay As String
            Public orderNumber, oSend, oSimya, oStat, oWecode, oYongbup, pChamgo, pdpCode, pdpGubun, pExtendcode As String
            Public pGiwang, pGonghyu, pGsChk, pGu, pSend, pSimya, pStat, puCert, puDate, puUser As String
            Public pWecode, pYongbup, Saup, Send, Simya, smChk, spCode, Stat, Sungbun, Sutakgu As String
            Public SutakKiho, TewonYak, upCert, upSign, upUser, Username, weChk, Wecode, Weibgu, xrayChk As String
            Public Yakgu, ybChasu, yCode, ycodeChk, Yewe, Ymd, Yongbup, Yoyangno, ysCode, Yuhyung As String
            ''' <summary>
            ''' actSign is a Double here, while dcSign, docSign, inSign and upSign on the same
            ''' record are Strings. Code filling these fields from one source must convert per
            ''' field.
            ''' </summary>
            Public actSign, AddPct, Auto, BaseIlto, bIlto, Chongto, Danga, dIlto, Dup, Gyobu As Double
            Public Haesu, Htoyak, Ilto, jrAuto, Jumsu, Kumak, lIlto, mcAuto, mIlto, MinusPct As Double
            Public oAuto, oChongto, oHaesu, oIlto, OldJy, OldJyAuto, OrderChongto, pChongto, pHaesu, pIlto As Double
            ''' <summary>
            ''' puSign is a Double like actSign, so Initialize resets it to 0 rather than "".
            ''' </summary>
            Public puSign, rIlto, Tejang As Double
            ''' <summary>
            ''' Clears every field in declaration order. The String lines come first and the last
            ''' four lines zero the Doubles, so a new field of either kind belongs in its matching
            ''' group.
            ''' </summary>
            Public Sub Initialize()
                accoutCheck = "" : actCert = "" : actDate = "" : actUser = "" : Age = "" : AgeDanwi = "" : Amp = "" : bCode = "" : Bigup = "" : Bohoon = ""
                Bs = "" : Chamgo = "" : Changed = "" : Changeymd = "" : Chart = "" : Chim = "" : DC = "" : dcCert = "" : dcDate = "" : dCode = ""
                dcReason = "" : dcSign = "" : dcUser = "" : Dd = "" : docCert = "" : docDate = "" : docKind = "" : docMeonheo = "" : docSign = "" : docUser = ""
                dpCode = "" : dpGubun = "" : Dur = "" : durNumber = "" : durReason = "" : durType = "" : erUse = "" : Etc1 = "" : Etc2 = "" : Etc3 = ""
                Etc4 = "" : Etc5 = "" : Etc6 = "" : Etc7 = "" : Etc8 = "" : Etc9 = "" : Etc10 = "" : Etc11 = "" : Etc12 = "" : Etc13 = ""
                Etc14 = "" : Etc15 = "" : Extendcode = "" : Gasan = "" : ghChk = "" : Giwang = "" : Gonghyu = "" : gsChk = "" : Gu = "" : Gumsaymd = ""
                hCode = "" : HotkeyChontoFix = "" : hyMediCheck = "" : Hyul1 = "" : Hyul2 = "" : Hyul3 = "" : inCert = "" : inJinchal = "" : inSign = "" : jCode = ""
                JGubun = "" : Jinchal = "" : JunyongMyung = "" : Jy1 = "" : Jy2 = "" : Jy3 = "" : Jy4 = "" : Jy5 = "" : Jy6 = "" : Jy7 = ""
                Jy8 = "" : Jy9 = "" : Jy10 = "" : Jy11 = "" : Jy12 = "" : Jy13 = "" : Jy14 = "" : Jy15 = "" : Jy16 = "" : Jy17 = ""
                Jy18 = "" : Jy19 = "" : Jy20 = "" : Jy21 = "" : Jy22 = "" : Jy23 = "" : Jy24 = "" : Jy25 = "" : Jy26 = "" : Jy27 = ""
                Jy28 = "" : Jy29 = "" : Jy30 = "" : Jy31 = "" : Jy32 = "" : Jy33 = "" : Jy34 = "" : Jy35 = "" : Jy36 = "" : Jy37 = ""
                Jy38 = "" : Jy39 = "" : Jy40 = "" : jyEtc1 = "" : jyEtc2 = "" : jyEtc3 = "" : jyEtc4 = "" : jyEtc5 = "" : jyEtc6 = "" : jyEtc7 = ""
                jyEtc8 = "" : jyEtc9 = "" : jyEtc10 = "" : maChk = "" : mcCode = "" : mCode = "" : Myung = "" : naiChk = "" : noinChk = "" : NotJumsu = ""
                NotLDRG = "" : oChamgo = "" : odpCode = "" : odpGubun = "" : oExtendcode = "" : oGiwang = "" : oGonghyu = "" : oGsChk = "" : oGu = "" : OrderDay = ""
                orderNumber = "" : oSend = "" : oSimya = "" : oStat = "" : oWecode = "" : oYongbup = "" : pChamgo = "" : pdpCode = "" : pdpGubun = "" : pExtendcode = ""
                pGiwang = "" : pGonghyu = "" : pGsChk = "" : pGu = "" : pSend = "" : pSimya = "" : pStat = "" : puCert = "" : puDate = "" : puUser = ""
                pWecode = "" : pYongbup = "" : Saup = "" : Send = "" : Simya = "" : smChk = "" : spCode = "" : Stat = "" : Sungbun = "" : Sutakgu = ""
                SutakKiho = "" : TewonYak = "" : upCert = "" : upSign = "" : upUser = "" : Username = "" : weChk = "" : Wecode = "" : Weibgu = "" : xrayChk = ""
                Yakgu = "" : ybChasu = "" : yCode = "" : ycodeChk = "" : Yewe = "" : Ymd = "" : Yongbup = "" : Yoyangno = "" : ysCode = "" : Yuhyung = ""
                ' Every Double field, including actSign and puSign, returns to 0 here.
                actSign = 0 : AddPct = 0 : Auto = 0 : BaseIlto = 0 : bIlto = 0 : Chongto = 0 : Danga = 0 : dIlto = 0 : Dup = 0 : Gyobu = 0
                Haesu = 0 : Htoyak = 0 : Ilto = 0 : jrAuto = 0 : Jumsu = 0 : Kumak = 0 : lIlto = 0 : mcAuto = 0 : mIlto = 0 : MinusPct = 0
                oAuto = 0 : oChongto = 0 : oHaesu = 0 : oIlto = 0 : OldJy = 0 : OldJyAuto = 0 : OrderChongto = 0 : pChongto = 0 : pHaesu = 0 : pIlto = 0
                puSign = 0 : rIlto = 0 : Tejang = 0
            End Sub
        End Structure
        ' one diagnosis (js<yyyyMM>)
        Public Structure jsRecord
            ''' <summary>
            ''' UserCertificateList carries these records as an array. A new array such as Dim js(2)
            ''' As jsRecord holds three elements whose fields stay Nothing until js(i).Initialize()
            ''' is called on each one. Calling it on the element directly changes the array slot,
            ''' not a copy.
            ''' </summary>
            Public Kwamok, skCode, SpecialCode As String
            Public Sub Initialize()
                Kwamok = "" : skCode = "" : SpecialCode = ""
            End Sub
        End Structure
        ' one visit note (jc<yyyyMM>)
        Public Structure jcRecord
            ''' <summary>
            ''' jcRecord, kibonRecord, chartRecord and tmRecord all hold only Saup and Chart, but
            ''' they are distinct types. One cannot be assigned to another, and values must be
            ''' copied field by field.
            ''' </summary>
            Public Saup As String, Chart As String
            Public Sub Initialize()
                Saup = "" : Chart = ""
            End Sub
        End Structure
        ' one visits insurance note (jn<yyyyMM>)
        Public Structure jnRecord
            ''' <summary>
            ''' Many of these names also appear on jrRecord, such as Chart, Gongje, Jumin and
            ''' Weibgu. They are separate Strings in a separate structure, so changing one record
            ''' never touches the other.
            ''' </summary>
            Public Chart, Gongje, Gongsang, Jinchal, Jn1, Jn2, Jn3, Jn4, Jn5, Jongbl As String
            Public Jumin, Jungno, Piboname, Saup, SaupKiho, Suname, Username, Weibgu, Yuhyung As String
            Public Sub Initialize()
                Chart = "" : Gongje = "" : Gongsang = "" : Jinchal = "" : Jn1 = "" : Jn2 = "" : Jn3 = "" : Jn4 = "" : Jn5 = "" : Jongbl = ""
                Jumin = "" : Jungno = "" : Piboname = "" : Saup = "" : SaupKiho = "" : Suname = "" : Username = "" : Weibgu = "" : Yuhyung = ""
            End Sub
        End Structure
        ' one admission (it)
        Public Structure ittRecord
            ''' <summary>
            ''' Every field, including Chamoney and Sikdae, is a String. Any arithmetic on them
            ''' needs an explicit conversion, and after Initialize they hold "", which does not
            ''' convert to a number.
            ''' </summary>
            Public Bscode, Chamoney, Chungymd, Gubun, Ibymd, It5, It6, It7, It10, It18 As String
            Public Jaboyn, lastRoom, Sikdae, Startymd, Teymd As String
            Public Sub Initialize()
                Bscode = "" : Chamoney = "" : Chungymd = "" : Gubun = "" : Ibymd = "" : It5 = "" : It6 = "" : It7 = "" : It10 = "" : It18 = ""
                Jaboyn = "" : lastRoom = "" : Sikdae = "" : Startymd = "" : Teymd = ""
            End Sub
        End Structure
        ' one patient (wj)
        Public Structure wjtRecord
            ''' <summary>
            ''' All fields are Strings and Initialize blanks each one. The single field on the next
            ''' line sits apart from the ten-per-line groups and is cleared on its own line in
            ''' Initialize.
            ''' </summary>
            Public bhEtc1, Bunji, Chamgo, Etc11, hpTel, Jinchal, Jumin, juso, Mansung, Okymd As String
            Public Piboname, Post, Rtf, Sagoymd, SaupKiho, Saupmyung, Suname, Sungkiho, Upchemyung, Wj12 As String
            Public Yuhyung As String
            Public Sub Initialize()
                bhEtc1 = "" : Bunji = "" : Chamgo = "" : Etc11 = "" : hpTel = "" : Jinchal = "" : Jumin = "" : juso = "" : Mansung = "" : Okymd = ""
                Piboname = "" : Post = "" : Rtf = "" : Sagoymd = "" : SaupKiho = "" : Saupmyung = "" : Suname = "" : Sungkiho = "" : Upchemyung = "" : Wj12 = ""
                Yuhyung = ""
            End Sub
        End Structure
        ' the basic fee record
        Public Structure kibonRecord
            Public Saup As String, Chart As String
            Public Sub Initialize()
                Saup = "" : Chart = ""
            End Sub
        End Structure
        ' one care-supply entry
        Public Structure careSupplyRecord
            Public Gubun As String
            Public Sub Initialize()
                Gubun = ""
            End Sub
        End Structure
        ' one history-repeat request
        Public Structure ddRecord
            ''' <summary>
            ''' Text fields come first and the Boolean comes last, as in Initialize.
            ''' </summary>
            Public CellGubun, Chojae, Gubun, Jinchal, Saup, Weibgu, Ymd, Yuhyung As String
            ''' <summary>
            ''' Starts False both by default and after Initialize, so only an explicit assignment
            ''' marks it True.
            ''' </summary>
            Public SkTabSelected As Boolean
            Public Sub Initialize()
                ' All the resets fit on one line here because the record is small.
                CellGubun = "" : Chojae = "" : Gubun = "" : Jinchal = "" : Saup = "" : Weibgu = "" : Ymd = "" : Yuhyung = "" : SkTabSelected = False
            End Sub
        End Structure
        ' one chart
        Public Structure chartRecord
            Public Saup As String, Chart As String
            Public Sub Initialize()
                Saup = "" : Chart = ""
            End Sub
        End Structure
        ' one treatment-time entry
        Public Structure tmRecord
            Public Saup As String, Chart As String
            Public Sub Initialize()
                Saup = "" : Chart = ""
            End Sub
        End Structure
        ' one order code (ys)
        Public Structure wysRecord
            ''' <summary>
            ''' Text fields are cleared to "" and the three Doubles on the next line to 0.
            ''' </summary>
            Public Code, Gu, Jobang, korMyung, ReadResult, Yewe, Yongbup As String
            ''' <summary>
            ''' Zero after Initialize, so code that divides by Haesu or Ilto sees 0 until a value is
            ''' set.
            ''' </summary>
            Public Chongto, Haesu, Ilto As Double
            Public Sub Initialize()
                Code = "" : Gu = "" : Jobang = "" : korMyung = "" : ReadResult = "" : Yewe = "" : Yongbup = "" : Chongto = 0 : Haesu = 0 : Ilto = 0
            End Sub
        End Structure
        ' one row of the review list
        Public Structure rvSubjectListStructure
            ''' <summary>
            ''' Date-like fields such as Ibymd, Symd and Teymd are kept as text.
            ''' </summary>
            Public birthDay, bsCode, Chart, drgIndex, Endymd, Eymd, Gongsang, hyGubun, Ibymd, itSanghae As String
            Public Jinchal, Jongbl, Kwamok, Saup, Sex, spGubun, Startymd, Suname, Symd, Teymd As String
            Public vCode, Weibgu, Ymd, Yuhyung As String
            ''' <summary>
            ''' The two Doubles reset to 0.
            ''' </summary>
            Public chAuto, itAuto As Double
            ''' <summary>
            ''' Starts False after Initialize.
            ''' </summary>
            Public Hanbang As Boolean
            Public Sub Initialize()
                ' Unlike every other text field, drgIndex and hyGubun are reset to "0", not "".
                ' Code testing them for "" right after Initialize will therefore see "0" and treat
                ' them as set.
                birthDay = "" : bsCode = "" : Chart = "" : drgIndex = "0" : Endymd = "" : Eymd = "" : Gongsang = "" : hyGubun = "0" : Ibymd = "" : itSanghae = ""
                Jinchal = "" : Jongbl = "" : Kwamok = "" : Saup = "" : Sex = "" : spGubun = "" : Startymd = "" : Suname = "" : Symd = "" : Teymd = ""
                vCode = "" : Weibgu = "" : Ymd = "" : Yuhyung = "" : chAuto = 0 : itAuto = 0 : Hanbang = False
            End Sub
        End Structure
    End Class
End Namespace
