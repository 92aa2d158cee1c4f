' Stands in for the in-house library pelnodexModCommon: modCommon's Dapper and transaction helpers and lookups, and the
' basic-list settings (table baselist: bl_gubun group, bl_code item, bl_myung value; a row present means "on").
Imports System.Reflection
Imports MySql.Data.MySqlClient
Imports pelnodexVarSetup

Namespace pelnodexModCommon
    Partial Public Module modCommon
        ' Runs sql with parameters; the rows it changed.
        Friend Function Execute(con As MySqlConnection, sql As String, db As String, ParamArray prms As MySqlParameter()) As Integer
            Using cmd = NewCommand(con, sql, db, prms)
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Public Function DpExecute(con As MySqlConnection, sql As String, Optional param As Object = Nothing, Optional db As String = "") As Integer
            UseDb(con, db)
            Return Dapper.SqlMapper.Execute(con, sql, param)
        End Function

        ' The first value (or row) the query gives, or Nothing.
        Public Function DpQueryFirst(Of T)(con As MySqlConnection, sql As String, Optional param As Object = Nothing, Optional db As String = "") As T
            UseDb(con, db)
            Return Dapper.SqlMapper.QueryFirstOrDefault(Of T)(con, sql, param)
        End Function

        ' Runs work inside a transaction on con: committed when it returns True, rolled back when it returns False or fails.
        Public Function Transaction(con As MySqlConnection, work As Func(Of Boolean)) As Boolean
            UseDb(con, "")
            Dim tr As MySqlTransaction = con.BeginTransaction()
            Try
                Dim ok As Boolean = work()
                If ok Then tr.Commit() Else tr.Rollback()
                Return ok
            Catch ex As Exception
                tr.Rollback()
                Msg("저장중 오류가 발생하여 취소되었습니다.!!" & vbCrLf & ex.Message, MessageBoxButtons.OK, 3, "")
                Return False
            End Try
        End Function

        Public Function Transaction(con As MySqlConnection, work As Action) As Boolean
            Return Transaction(con, Function()
                                        work()
                                        Return True
                                    End Function)
        End Function

        ' The table's columns as "col1,col2,…".
        Public Function GetFieldStr_FromTable(db As String, table As String) As String
            Dim dt As DataTable = My_SELECT(myCon, "SELECT column_name FROM information_schema.columns WHERE table_schema = @d AND table_name = @t ORDER BY ordinal_position", "",
                                            New MySqlParameter("@d", db), New MySqlParameter("@t", table))
            Return Join(dt.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToArray(), ",")
        End Function

        ' The server's time as yyyyMMddHHmmss.
        Public Function ServerTimeSeek() As String
            Return CStr(My_SELECT(myCon, "SELECT DATE_FORMAT(NOW(),'%Y%m%d%H%i%s')", "").Rows(0)(0))
        End Function

        ' The name of doctor jinchal on ymd.
        Public Function doctorNameSeek(jinchal As String, ymd As String) As String
            Return DoctorData.GetModel("doctor_myung", DoctorData.GetWhereSql_InDoctor(ymd, jinchal)).myung & ""
        End Function

        ' The department (kwamok) of doctor jinchal on ymd.
        Public Function KwamokSeek(con As MySqlConnection, jinchal As String, ymd As String) As String
            Return DoctorData.GetModel("doctor_kwamok", DoctorData.GetWhereSql_InDoctor(ymd, jinchal)).kwamok & ""
        End Function

        ' The patient's resident number, decrypted.
        Public Function wjJuminSeek(chart As String, Optional dummy As String = "") As String
            Dim dt As DataTable = My_SELECT(myCon, "SELECT CAST(AES_DECRYPT(UNHEX(wj_jumin), @k) AS CHAR) FROM wj WHERE wj_chart = @c", WSREC.DBDir,
                                            New MySqlParameter("@k", WSREC.EncKey & ""), New MySqlParameter("@c", chart))
            Return If(dt.Rows.Count > 0, dt.Rows(0)(0) & "", "")
        End Function

        Public Function wjSunameSeek(chart As String) As String
            Return WjData.GetModel(chart, "wj_suname").suname & ""
        End Function

        ' Stamps the logout time on the login-log row logAuto.
        Public Sub LoginLogInsert_Out(logAuto As Integer, usr As clsVarSetup.userRecord, pgName As String)
            Execute(myCon, "UPDATE loginlog SET ll_outtime = DATE_FORMAT(NOW(),'%Y%m%d%H%i%s') WHERE ll_auto = @a", WSREC.DBDir, New MySqlParameter("@a", logAuto))
        End Sub

        ' Shows the patient's classification notes marked to pop up (table wjbunryu) that are in force on ymd.
        Public Sub PopUp_WjBunryu(chart As String, ymd As String)
            Dim dt As DataTable = My_SELECT(myCon, "SELECT wjb_myung, wjb_memo FROM wjbunryu WHERE wjb_chart = @c AND wjb_popup = '1' AND wjb_symd <= @y AND (wjb_eymd = '' OR wjb_eymd >= @y)",
                                            WSREC.DBDir, New MySqlParameter("@c", chart), New MySqlParameter("@y", ymd))
            If dt.Rows.Count = 0 Then Exit Sub
            Msg(Join(dt.Rows.Cast(Of DataRow).Select(Function(r) "▶ " & r(0) & "  " & r(1)).ToArray(), vbCrLf), MessageBoxButtons.OK, 1, "환자분류")
        End Sub

#Region "Basic list settings"
        Public BaseListR As New BaseListRecord
        Public BaseListData As New BaseListDataRecord

        ' Reads BaseListData from baselist (BaseListR is read with the site settings).
        Public Sub BaseListDataRead()
            clsBaseList.Fill(BaseListData, "")
        End Sub
#End Region
    End Module

    ' The settings BaseListR holds: each class is a bl_gubun, each field a bl_code.
    Public Class BaseListRecord
        Public EMR인증 As New 사용Group, MediTong As New 사용Group, 첩약건보 As New 사용Group
        Public 검진실 As New 검진실Group, 투석실 As New 투석실Group, 진료실 As New 진료실Group, 검안실 As New 검안실Group, 바이탈그래프 As New 바이탈그래프Group
        Public Class 사용Group
            Public 사용 As Boolean
        End Class
        Public Class 검진실Group
            Public 검진사용 As Boolean
        End Class
        Public Class 투석실Group
            Public 투석오더사용여부 As Boolean
        End Class
        Public Class 진료실Group
            Public 이전입원으로저장 As Boolean
        End Class
        Public Class 검안실Group
            Public 안과검사환자연동 As Boolean, forumViewer As New forumViewerGroup
        End Class
        Public Class forumViewerGroup
            Public Use As Boolean
        End Class
        Public Class 바이탈그래프Group
            Public S0, S1, S2, S3, S4, S5, S6, S7, S8, S9, S10, S11, S12, S13 As Boolean
        End Class
    End Class

    Public Class BaseListDataRecord
        Public 병동 As New 병동Group, DUR As New DURGroup
        Public Class 병동Group
            Public 복약안내문에지참약추가 As Boolean
        End Class
        Public Class DURGroup
            Public 출생신고 As Boolean
        End Class
    End Class

    ' On/off settings "group_item" kept in baselist (bl_gubun group, bl_code item).
    Public Class SettingsBool
        Private Shared Function [On](name As String) As Boolean
            Return clsBaseList.Exists(Split(name, "_")(0), Mid(name, InStr(name, "_") + 1))
        End Function
        Public Shared ReadOnly Property 진료실_경과기록자동저장 As Boolean
            Get
                Return [On]("진료실_경과기록자동저장")
            End Get
        End Property
        Public Shared ReadOnly Property 진료실_바이탈사인분리 As Boolean
            Get
                Return [On]("진료실_바이탈사인분리")
            End Get
        End Property
        Public Shared ReadOnly Property 진료실_약수가검색초기화 As Boolean
            Get
                Return [On]("진료실_약수가검색초기화")
            End Get
        End Property
        Public Shared ReadOnly Property 진료실_저장시지원실결과미종료 As Boolean
            Get
                Return [On]("진료실_저장시지원실결과미종료")
            End Get
        End Property
    End Class

    ' The basic list (baselist in the settings database).
    Public Class clsBaseList
        Public Shared Function Exists(gubun As String, code As String) As Boolean
            Return My_SELECT(myCon, "SELECT 1 FROM baselist WHERE bl_gubun = @g AND bl_code = @c", SETTINGDB, New MySqlParameter("@g", gubun), New MySqlParameter("@c", code)).Rows.Count > 0
        End Function

        ' The field of the row gubun/code, or "" when there is none.
        Public Shared Function Seeks(gubun As String, code As String, field As String) As String
            Dim dt As DataTable = My_SELECT(myCon, "SELECT * FROM baselist WHERE bl_gubun = @g AND bl_code = @c", SETTINGDB, New MySqlParameter("@g", gubun), New MySqlParameter("@c", code))
            Return If(dt.Rows.Count > 0 AndAlso dt.Columns.Contains(field), dt.Rows(0)(field) & "", "")
        End Function

        Public Shared Sub Replace(gubun As String, code As String, Optional myung As String = "")
            Execute(myCon, "REPLACE INTO baselist (bl_gubun, bl_code, bl_myung) VALUES (@g, @c, @m)", SETTINGDB, New MySqlParameter("@g", gubun), New MySqlParameter("@c", code), New MySqlParameter("@m", myung))
        End Sub

        Public Shared Sub Delete(gubun As String, code As String)
            Execute(myCon, "DELETE FROM baselist WHERE bl_gubun = @g AND bl_code = @c", SETTINGDB, New MySqlParameter("@g", gubun), New MySqlParameter("@c", code))
        End Sub

        ' Sets each Boolean field of o (a group of settings named gubun) from baselist; a class field is a group of its own.
        Friend Shared Sub Fill(o As Object, gubun As String)
            For Each f As FieldInfo In o.GetType().GetFields()
                If f.FieldType Is GetType(Boolean) Then
                    f.SetValue(o, Exists(gubun, f.Name))
                Else
                    Fill(f.GetValue(o), f.Name)
                End If
            Next
        End Sub
    End Class
End Namespace
