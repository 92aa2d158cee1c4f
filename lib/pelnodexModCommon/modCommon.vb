' Stands in for the in-house library pelnodexModCommon (also called cspModCommon), module modCommon:
' the shared connection, the site settings, the SQL helpers, the ini reader and the small helpers the screens call.
Imports System.IO
Imports System.Reflection
Imports MySql.Data.MySqlClient
Imports pelnodexVarSetup

Namespace pelnodexModCommon
    Public Module modCommon
        ' The database that holds the site settings, the sites and the users.
        Public Const SETTINGDB As String = "cs2002"
        ' The database that holds the template tables TableCreate copies.
        Public Const TEMPLATEDB As String = "cstemplate"

        Public myCon As MySqlConnection
        Public WSREC As clsVarSetup.wsRecord
        Public WKSREC(9) As clsVarSetup.wksRecord
        Public mUsrR As clsVarSetup.userRecord
        Public BasePath As String = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("\"c, "/"c)
        Public APPPATH As String = BasePath

#Region "Start"
        ' Fills WSREC (the wsrec row), WKSREC(saup) (the wksrec rows) and BaseListR (baselist) from the settings database.
        Public Sub SiteSettingsLoad()
            Dim dt As DataTable = My_SELECT(myCon, "SELECT * FROM wsrec LIMIT 1", SETTINGDB)
            If dt.Rows.Count > 0 Then WSREC = FillRecord(Of clsVarSetup.wsRecord)(dt.Rows(0))
            dt = My_SELECT(myCon, "SELECT * FROM wksrec ORDER BY saup", SETTINGDB)
            For Each r As DataRow In dt.Rows
                Dim n As Integer = CInt(Val(r("saup") & ""))
                If n > UBound(WKSREC) Then ReDim Preserve WKSREC(n)
                WKSREC(n) = FillRecord(Of clsVarSetup.wksRecord)(r)
            Next
            clsBaseList.Fill(BaseListR, "")
        End Sub

        ' The user's record from the member table; Nothing (an empty record, ID Is Nothing) when the id is unknown.
        Public Function UserLoad(id As String) As clsVarSetup.userRecord
            Dim dt As DataTable = My_SELECT(myCon, "SELECT * FROM member WHERE user_id = @id", SETTINGDB, New MySqlParameter("@id", id))
            If dt.Rows.Count = 0 Then Return Nothing
            Return FillRecord(Of clsVarSetup.userRecord)(dt.Rows(0))
        End Function

        ' Copies the row's columns into the record's fields of the same name (with or without the column's prefix_).
        Private Function FillRecord(Of T As Structure)(row As DataRow) As T
            Dim o As ValueType = CType(Activator.CreateInstance(GetType(T)), ValueType) ' ValueType: an Object variable would copy the box
            For Each c As DataColumn In row.Table.Columns
                Dim f As FieldInfo = If(GetType(T).GetField(c.ColumnName, BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase),
                                        GetType(T).GetField(Mid(c.ColumnName, InStr(c.ColumnName, "_") + 1), BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase))
                If f Is Nothing OrElse IsDBNull(row(c)) Then Continue For
                Dim v As Object = row(c)
                If f.FieldType Is GetType(Boolean) Then
                    f.SetValue(o, InStr("Y1T", UCase(Strings.Left(Trim(CStr(v)), 1))) > 0 AndAlso Trim(CStr(v)) <> "")
                Else
                    f.SetValue(o, CStr(v))
                End If
            Next
            Return CType(o, T)
        End Function
#End Region

#Region "SQL"
        Private Sub UseDb(con As MySqlConnection, db As String)
            If con.State <> ConnectionState.Open Then con.Open()
            If Trim(db & "") <> "" AndAlso Not String.Equals(con.Database, Trim(db), StringComparison.OrdinalIgnoreCase) Then con.ChangeDatabase(Trim(db))
        End Sub

        Private Function NewCommand(con As MySqlConnection, sql As String, db As String, prms As MySqlParameter()) As MySqlCommand
            UseDb(con, db)
            Dim cmd As New MySqlCommand(sql, con)
            If prms IsNot Nothing Then cmd.Parameters.AddRange(prms)
            Return cmd
        End Function

        Public Function My_SELECT(con As MySqlConnection, sql As String, db As String, ParamArray prms As MySqlParameter()) As DataTable
            Dim dt As New DataTable
            Using cmd = NewCommand(con, sql, db, prms), da As New MySqlDataAdapter(cmd)
                da.Fill(dt)
            End Using
            Return dt
        End Function

        Public Function My_Reader(con As MySqlConnection, sql As String, Optional db As String = "") As MySqlDataReader
            Return NewCommand(con, sql, db, Nothing).ExecuteReader()
        End Function

        Public Function MyReader(con As MySqlConnection, sql As String, Optional db As String = "") As MySqlDataReader
            Return My_Reader(con, sql, db)
        End Function

        Public Function My_EXECUTE(con As MySqlConnection, sql As String, Optional db As String = "") As Integer
            Using cmd = NewCommand(con, sql, db, Nothing)
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        ' Rows as T; a column prefix_name also fills T's property name (bl_code -> Code).
        Public Function DpQuery(Of T)(con As MySqlConnection, sql As String, Optional param As Object = Nothing, Optional db As String = "") As IEnumerable(Of T)
            UseDb(con, db)
            If GetType(T).IsClass AndAlso GetType(T) IsNot GetType(String) Then
                Dapper.SqlMapper.SetTypeMap(GetType(T), New Dapper.CustomPropertyTypeMap(GetType(T), Function(tp, col) If(tp.GetProperty(col, BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase),
                    tp.GetProperty(Mid(col, InStr(col, "_") + 1), BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase))))
            End If
            Return Dapper.SqlMapper.Query(Of T)(con, sql, param)
        End Function

        ' A text value made safe inside '...' in MySQL.
        Public Function SqlText(s As String) As String
            Return (s & "").Replace("\", "\\").Replace("'", "''")
        End Function

        ' The resident-number column is stored as HEX(AES_ENCRYPT(number, site key)); this gives that expression for a value.
        Public Function Encryptsql(value As String) As String
            Return "HEX(AES_ENCRYPT('" & SqlText(Trim(value & "")) & "', '" & SqlText(WSREC.EncKey & "") & "'))"
        End Function

        Public Sub databaseCreate(db As String)
            My_EXECUTE(myCon, "CREATE DATABASE IF NOT EXISTS `" & db & "`")
        End Sub

        ' Creates db.table (each one given) like the template table `template` (or, when that is not a template, the
        ' table's name without its trailing year/month digits) in the template database.
        Public Sub TableCreate(con As MySqlConnection, template As String, db As String, table As String)
            TableCreate(con, template, db, {table})
        End Sub

        Public Sub TableCreate(con As MySqlConnection, template As String, db As String, list As String())
            Dim templates As New List(Of String)
            For Each r As DataRow In My_SELECT(con, "SELECT table_name FROM information_schema.tables WHERE table_schema = @db", "", New MySqlParameter("@db", TEMPLATEDB)).Rows
                templates.Add(LCase(r(0) & ""))
            Next
            For Each t As String In list
                Dim tpl As String = LCase(Trim(template))
                If Not templates.Contains(tpl) Then tpl = LCase(Trim(t)).TrimEnd("0"c, "1"c, "2"c, "3"c, "4"c, "5"c, "6"c, "7"c, "8"c, "9"c)
                If Not templates.Contains(tpl) Then Throw New ApplicationException("No template table for " & t)
                My_EXECUTE(con, "CREATE TABLE IF NOT EXISTS `" & db & "`.`" & Trim(t) & "` LIKE `" & TEMPLATEDB & "`.`" & tpl & "`")
            Next
        End Sub

        ' Whether db.table exists; when create is True a missing one is created from its template first.
        Public Function TableExist(con As MySqlConnection, template As String, db As String, table As String, Optional create As Boolean = False) As Boolean
            Dim dt As DataTable = My_SELECT(con, "SELECT 1 FROM information_schema.tables WHERE table_schema = @db AND table_name = @t", "",
                                            New MySqlParameter("@db", db), New MySqlParameter("@t", table))
            If dt.Rows.Count > 0 Then Return True
            If Not create Then Return False
            TableCreate(con, template, db, table)
            Return True
        End Function
#End Region

#Region "Ini, paths, messages, rights"
        ' A plain INI reader: the value of key in [section], or "" when absent.
        Public Function IniFile_Read(file As String, section As String, key As String) As String
            If Not System.IO.File.Exists(file) Then Return ""
            Dim inSec As Boolean = False
            For Each line As String In System.IO.File.ReadAllLines(file)
                Dim l As String = Trim(line)
                If l.StartsWith("[") AndAlso l.EndsWith("]") Then
                    inSec = String.Equals(Trim(Mid(l, 2, l.Length - 2)), Trim(section), StringComparison.OrdinalIgnoreCase)
                ElseIf inSec AndAlso InStr(l, "=") > 0 AndAlso Not l.StartsWith(";") Then
                    If String.Equals(Trim(Strings.Left(l, InStr(l, "=") - 1)), Trim(key), StringComparison.OrdinalIgnoreCase) Then Return Trim(Mid(l, InStr(l, "=") + 1))
                End If
            Next
            Return ""
        End Function

        ' The client settings in suclient.ini beside the program.
        Public Function clientSetupRead(section As String, key As String) As String
            Return IniFile_Read(Path.Combine(BasePath, "suclient.ini"), section, key)
        End Function

        ' A message box; icon is 1 information, 2 warning, 3 error, 4 question, or a MessageBoxIcon.
        Public Function Msg(text As String, Optional buttons As MessageBoxButtons = MessageBoxButtons.OK, Optional icon As Integer = 1, Optional caption As String = "") As DialogResult
            Dim ic As MessageBoxIcon
            Select Case icon
                Case 1 : ic = MessageBoxIcon.Information
                Case 2 : ic = MessageBoxIcon.Warning
                Case 3 : ic = MessageBoxIcon.Error
                Case 4 : ic = MessageBoxIcon.Question
                Case Else : ic = CType(icon, MessageBoxIcon)
            End Select
            Return MessageBox.Show(text, If(caption = "", "알림", caption), buttons, ic)
        End Function

        ' Whether the user holds the right (S select, I insert, U update, D delete, P print); refuses with a message when asked.
        Public Function AuthChk(usr As clsVarSetup.userRecord, pgName As String, kind As String, Optional showMsg As Boolean = True) As Boolean
            Dim v As String, nm As String
            Select Case UCase(Trim(kind))
                Case "S" : v = usr.aSelect : nm = "조회"
                Case "I" : v = usr.aInsert : nm = "입력"
                Case "U" : v = usr.aUpdate : nm = "수정"
                Case "D" : v = usr.aDelete : nm = "삭제"
                Case Else : v = usr.aPrint : nm = "인쇄"
            End Select
            If Trim(v) = "1" Then Return True
            If showMsg Then Msg(usr.Name & "님은 " & pgName & " `" & nm & "`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, MessageBoxIcon.Stop, "")
            Return False
        End Function

        ' Loads dllName from the program's folder and creates its class whose name ends with className; Nothing on failure.
        Public Function DllReflection(dllName As String, className As String) As Object
            Try
                Dim asm As Assembly = Assembly.LoadFrom(Path.Combine(APPPATH, dllName))
                Dim tp As Type = asm.GetTypes().FirstOrDefault(Function(x) x.Name = className OrElse x.FullName.EndsWith("." & className))
                If tp Is Nothing Then Throw New TypeLoadException(className)
                Return Activator.CreateInstance(tp)
            Catch ex As Exception
                Msg(dllName & " (" & className & ") 을(를) 불러올 수 없습니다.!!" & vbCrLf & ex.Message, MessageBoxButtons.OK, 3, "")
                Return Nothing
            End Try
        End Function
#End Region
    End Module
End Namespace
