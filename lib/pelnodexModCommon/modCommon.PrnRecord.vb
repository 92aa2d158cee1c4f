' Stands in for the in-house library pelnodexModCommon, module modCommon: the PRN-order record (table odr).
Namespace pelnodexModCommon
    Partial Public Module modCommon
        Public Structure prnRecord
            Public Saup, Chart, Ibymd, Ymd, Eymd, Gubun, ysCode, ysMyung, Yongbup, Chamgo, hCode, mCode, Usernmae, DC As String
            Public inDate, Update, dcDate, upUser, dcUser, inCert, upCert, dcCert, Etc1, Etc2, Etc3, Etc4, Etc5 As String
            Public Auto, Dup, Ilto, Haesu, Chongto, inSign, upSign, dcSign As Double
        End Structure
    End Module
End Namespace
