' Adds two private Structures to the form's partial class: selectRecord, with a Hanbang flag and
' six strings, and listRecord, with many strings and the Double rlAuto. The String fields of a
' Structure start as Nothing, so each Initialize sets them to empty strings and Hanbang to False.
' In listRecord, Initialize also sets rlAuto to 0, and it starts hyGubun and drgIndex at "0"
' instead of empty. Being value types, the records are copied on assignment, so calling Initialize
' on a copy leaves the original unchanged.
Partial Class frmReviewGetData
    Inherits System.Windows.Forms.Form

    Private Structure selectRecord
        Public Hanbang As Boolean
        Public Saup As String
        Public Weibgu As String
        Public Symd As String
        Public Eymd As String

        Public jinryoDir As String
        Public jinryoDb As String

        Public Sub Initialize()
            Me.Hanbang = False
            Me.Saup = ""
            Me.Weibgu = ""
            Me.Symd = ""
            Me.Eymd = ""

            Me.jinryoDir = ""
            Me.jinryoDb = ""
        End Sub
    End Structure

    Private Structure listRecord
        Public Saup As String
        Public Weibgu As String
        Public Chart As String
        Public Yuhyung As String
        Public Jinchal As String
        Public Ymd As String
        Public Jongbl As String
        Public Gongsang As String
        Public Suname As String
        Public Sex As String
        Public birthDay As String

        Public Ibymd As String
        Public Teymd As String

        Public Startymd As String
        Public Endymd As String
        Public bsCode As String
        Public hyGubun As String
        Public vCode As String
        Public drgIndex As String
        Public spGubun As String
        Public rlAuto As Double

        Public Sub Initialize()
            Me.Saup = ""
            Me.Weibgu = ""
            Me.Chart = ""
            Me.Yuhyung = ""
            Me.Jinchal = ""
            Me.Ymd = ""
            Me.Jongbl = ""
            Me.Gongsang = ""
            Me.Suname = ""
            Me.Sex = ""
            Me.birthDay = ""

            Me.Ibymd = ""
            Me.Teymd = ""

            Me.Startymd = ""
            Me.Endymd = ""

            Me.bsCode = ""
            Me.hyGubun = "0"

            Me.vCode = ""
            Me.drgIndex = "0"
            Me.spGubun = ""

            Me.rlAuto = 0
        End Sub
    End Structure

End Class
