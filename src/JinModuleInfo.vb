Imports pelnodexModCommon.modCommon
Imports pelnodexCalculateStructure.clsCalculateStructure

' The base of every JinModule library: the screen it works for (publicMain) and that screen's visit state, read
' from and written to the screen's own fields. The three screens name some of them differently, so each value
' is looked up under the names the screens use.
Public Class JinModuleInfo
    ''' <summary>
    ''' The screen every property reads from and JR writes to. Nothing is cached in this class, so
    ''' each property call goes back to the screen, and assigning another object here moves all of
    ''' them to that screen at once.
    ''' </summary>
    Public publicMain As Object

    Public Sub New(publicMain As Object)
        Me.publicMain = publicMain
    End Sub

    ''' <summary>
    ''' The whole candidate name list is handed to HostValue along with the screen. This class does
    ''' no name matching of its own, so which name is used is decided there.
    ''' </summary>
    Protected Function GetValue(ParamArray names As String()) As Object
        Return HostValue(publicMain, names)
    End Function

    Protected Sub SetValue(value As Object, ParamArray names As String())
        HostSet(publicMain, value, names)
    End Sub

    ''' <summary>
    ''' When the lookup gives Nothing, the result is T's default: Nothing for the record types,
    ''' False for Boolean, 0 for Integer and Date.MinValue for Date. Any other value goes through
    ''' CType, which throws if it cannot become T.
    ''' </summary>
    Private Function GetOr(Of T)(ParamArray names As String()) As T
        Dim v As Object = GetValue(names)
        If v Is Nothing Then Return Nothing
        Return CType(v, T)
    End Function

    ''' <summary>
    ''' The getter and the setter pass the same HostJrNames list, so a record written here goes to
    ''' the names it is read from.
    ''' </summary>
    Public Property JR As jrRecord
        Get
            Return GetOr(Of jrRecord)(HostJrNames)
        End Get
        Set(value As jrRecord)
            SetValue(value, HostJrNames)
        End Set
    End Property
    ''' <summary>
    ''' JN, It and Wj have no setter and are read through GetOr like JR. Each one passes the names
    ''' the screens use for that record.
    ''' </summary>
    Public ReadOnly Property JN As jnRecord
        Get
            Return GetOr(Of jnRecord)("JN", "JnRecord", "_noteRecord")
        End Get
    End Property
    Public ReadOnly Property It As ittRecord
        Get
            Return GetOr(Of ittRecord)("It", "ItRecord", "_treatmentRecord")
        End Get
    End Property
    Public ReadOnly Property Wj As wjtRecord
        Get
            Return GetOr(Of wjtRecord)("WJ", "WjRecord", "_workRecord", "WjtRecord")
        End Get
    End Property
    Public ReadOnly Property CareR As careSupplyRecord
        Get
            Return GetOr(Of careSupplyRecord)("careR")
        End Get
    End Property
    Public ReadOnly Property PgName As String
        Get
            ' Appending "" turns a missing value into an empty string instead of Nothing, so
            ' callers can compare it with "" directly. A screen value of 3 comes back as "3".
            Return GetValue("PGNAME") & ""
        End Get
    End Property
    Public ReadOnly Property WeIbGu As String
        Get
            Return GetValue("Weibgu") & ""
        End Get
    End Property
    Public ReadOnly Property HanBang As Boolean
        Get
            ' A screen without a HANBANG value reads as False through GetOr's default. JinSu
            ' behaves the same way.
            Return GetOr(Of Boolean)("HANBANG")
        End Get
    End Property
    Public ReadOnly Property JinSu As Boolean
        Get
            Return GetOr(Of Boolean)("JINSU")
        End Get
    End Property
    Public ReadOnly Property EMRSIGN As Integer
        Get
            ' A missing EMRSIGN reads as 0, not Nothing.
            Return GetOr(Of Integer)("EMRSIGN")
        End Get
    End Property
    Public ReadOnly Property EMRSignAuto As String
        Get
            Return GetValue("EMRSignAuto") & ""
        End Get
    End Property
    Public ReadOnly Property PJinchal As String
        Get
            Return GetValue("PJINCHAL") & ""
        End Get
    End Property
    Public ReadOnly Property DBName As String
        Get
            Return GetValue("DbName") & ""
        End Get
    End Property
    Public ReadOnly Property JRTABLE As String
        Get
            Return GetValue("JRTABLE") & ""
        End Get
    End Property
    Public ReadOnly Property Schedule As Date
        Get
            ' A screen with no Schedule value gives Date.MinValue, not Nothing.
            Return GetOr(Of Date)("Schedule")
        End Get
    End Property

    ' The sub-forms the screen hosts.
    Public ReadOnly Property FrmJd_Ib As Object
        Get
            ' The sub-forms come back as Object with no cast, so callers reach their members by
            ' late binding. This one and FrmTPR try three names; the rest try one.
            Return GetValue("frmJd_ib", "_formJdIb", "JdIbForm")
        End Get
    End Property
    Public ReadOnly Property FrmCalendar As Object
        Get
            Return GetValue("frmCalendar")
        End Get
    End Property
    Public ReadOnly Property FrmPrescription As Object
        Get
            Return GetValue("frmPrescription")
        End Get
    End Property
    Public ReadOnly Property FrmYsCode As Object
        Get
            Return GetValue("frmYscode")
        End Get
    End Property
    Public ReadOnly Property FrmSkCodes As Object
        Get
            Return GetValue("frmSkcodes")
        End Get
    End Property
    Public ReadOnly Property FrmCodeSK As Object
        Get
            Return GetValue("frmCodeSK")
        End Get
    End Property
    Public ReadOnly Property FrmCodeMC As Object
        Get
            Return GetValue("frmCodeMC")
        End Get
    End Property
    Public ReadOnly Property FrmCodeBR As Object
        Get
            Return GetValue("frmCodeBR")
        End Get
    End Property
    Public ReadOnly Property FrmJinryoImage As Object
        Get
            Return GetValue("frmJinryoImage")
        End Get
    End Property
    Public ReadOnly Property FrmTsProgressNote As Object
        Get
            Return GetValue("frmTsProgressNote")
        End Get
    End Property
    Public ReadOnly Property FrmVital As Object
        Get
            Return GetValue("frmVital")
        End Get
    End Property
    Public ReadOnly Property FrmTreatment As Object
        Get
            Return GetValue("frmTreatment")
        End Get
    End Property
    Public ReadOnly Property FrmTPR As Object
        Get
            Return GetValue("frmTPR", "_formTpr", "TprForm")
        End Get
    End Property
    Public ReadOnly Property FrmPTresult As Object
        Get
            Return GetValue("frmPTresult")
        End Get
    End Property
    Public ReadOnly Property FrmNurseRecord As Object
        Get
            Return GetValue("frmNurseRecord")
        End Get
    End Property
    Public ReadOnly Property FrmIOSheet As Object
        Get
            Return GetValue("frmIOSheet")
        End Get
    End Property
    Public ReadOnly Property FrmElapsedRecord As Object
        Get
            Return GetValue("frmElapsedRecord")
        End Get
    End Property
    Public ReadOnly Property FrmDoctorRecord As Object
        Get
            Return GetValue("frmDoctorRecord")
        End Get
    End Property
    Public ReadOnly Property FrmSymptom As Object
        Get
            Return GetValue("frmSymptom")
        End Get
    End Property
End Class
