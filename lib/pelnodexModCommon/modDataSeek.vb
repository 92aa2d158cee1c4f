' Stands in for the in-house library's modDataSeek (named beside modCommon and as pelnodexHerbs.modDataSeek), ClickColor,
' OrderLink.IOrderLink and modCommon.Ref (the links to the other modules).
Imports MySql.Data.MySqlClient
Imports pelnodexCalculateStructure.clsCalculateStructure

Namespace pelnodexModCommon
    Public Module modDataSeek
        ' The name of code in group (kt_code = group & code; hkt on the oriental side).
        Public Function ktNameSeek(group As String, code As String, Optional hanbang As Boolean = False) As String
            Dim dt As DataTable = My_SELECT(myCon, "SELECT kt_myung FROM " & If(hanbang, "hkt", "kt") & " WHERE kt_code = @c", WSREC.DBDir, New MySqlParameter("@c", group & Trim(code & "")))
            Return If(dt.Rows.Count > 0, dt.Rows(0)(0) & "", "")
        End Function

        ' The name of an acupoint (table hyul).
        Public Function hyulNameSeek(code As String) As String
            If Trim(code & "") = "" Then Return ""
            Dim dt As DataTable = My_SELECT(myCon, "SELECT hy_myung FROM hyul WHERE hy_code = @c", WSREC.DBDir, New MySqlParameter("@c", Trim(code)))
            Return If(dt.Rows.Count > 0, dt.Rows(0)(0) & "", "")
        End Function

        ' The discharge date of the admission of ibymd.
        Public Function tewonDateSeek(chart As String, ibymd As String) As String
            Return clsIt.TeymdSeek(chart, ibymd)
        End Function

        ' Makes sure the month of ymd has its visit tables (jr jy js jn jc kb<yyyyMM>, and the c* copies for reception
        ' entries when Setup4 is Y) in the site's visit database (oriental side: MisDir).
        Public Sub jinryoTableCheck(fromEntry As Boolean, saup As String, ymd As String, hanbang As Boolean, Optional chart As String = "")
            Dim db As String = If(hanbang, WSREC.MisDir, WSREC.JinryoDir) & Trim(saup)
            Dim names As New List(Of String)({"jr", "jy", "js", "jn", "jc", "kb"})
            If fromEntry AndAlso UCase(WSREC.Setup4) = "Y" Then names.AddRange({"cjr", "cjy", "cjs", "cjn", "cjc", "ckb"})
            databaseCreate(db)
            TableCreate(myCon, "", db, names.Select(Function(n) n & Strings.Left(ymd, 6)).ToArray())
        End Sub

        ' The next prescription issue number of the day at the site: the highest kb_gyobu in dbName & saup's table, plus one.
        Public Function MaxGyobuQuery(dbName As String, table As String, saup As String, ymd As String) As Integer
            If Not TableExist(myCon, "", dbName & saup, table) Then Return 1
            Return CInt(myVal(My_SELECT(myCon, "SELECT IFNULL(MAX(kb_gyobu + 0), 0) FROM " & table & " WHERE kb_saup = @s AND kb_ymd = @y", dbName & saup,
                                        New MySqlParameter("@s", saup), New MySqlParameter("@y", ymd)).Rows(0)(0))) + 1
        End Function
    End Module

    ' The colours the order lists mark rows with.
    Public Module ClickColor
        Public ReadOnly Property HCheopHotkeyColor As Color = Color.MediumBlue
        Public ReadOnly Property ToosukOrder As Color = Color.MistyRose
    End Module

    Namespace OrderLink
        ' A screen that takes an order line pushed to it.
        Public Interface IOrderLink
            Sub OrderLink(jy As jyRecord, isHanbang As Boolean)
        End Interface
    End Namespace

    Partial Public Module modCommon
        ' The other modules the screens open; a module no file here holds opens through cspModules.dll.
        Public ReadOnly Ref As New ModuleRefs
        Public Class ModuleRefs
            Public ReadOnly CspTClick As New TClickRef
        End Class
        Public Class TClickRef
            ' Opens the T-note of the patient (args: ParentForm, Chart, Ymd, Kind).
            Public Sub ShowTnoteForm(args As Object)
                Dim m As Object = DllReflection("cspModules.dll", "clsModules")
                If m IsNot Nothing Then m.Show("T노트", mUsrR, args.Chart)
            End Sub
        End Class
    End Module
End Namespace
