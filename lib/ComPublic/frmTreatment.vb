' The nursing-and-treatment panel (간호및처치) of the consultation screens: the orders of the host's visit (table
' JYTABLE<yyyyMM> in DBNAME<saup>) with who carried each out; 실시 marks the selected order done (jy_actuser, jy_actdate).
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon
Imports pelnodexCalculateStructure.clsCalculateStructure

Namespace ComPublic
    Public Class frmTreatment
        Inherits RecordPanel

        Public DBNAME As String = "", JITEM As String = "", JRTABLE As String = "", JYTABLE As String = ""
        ''' <summary>
        ''' Environment_Setting sets jr, db and table, and both mSearch and 실시 depend on them. Until
        ''' it has run, mSearch finds no chart and stops.
        ''' </summary>
        Dim jr As jrRecord, db As String = "", table As String = ""

        Sub New()
            AddButton("실시", Sub()
                                ' With no order selected, 실시 writes nothing.
                                Dim key = SelectedKey()
                                If key Is Nothing Then Exit Sub
                                ' The update goes to the same database and monthly table that
                                ' mSearch reads. Re-running mSearch afterwards shows the new 실시자
                                ' and 실시일시 on the row.
                                DpExecute(myCon, "UPDATE `" & table & "` SET jy_actuser = @user, jy_actdate = @now WHERE jy_auto = @auto", New With {.user = mUsrR.ID & "", .now = Now14(), .auto = key}, db)
                                mSearch()
                            End Sub)
        End Sub

        Public Sub Environment_Setting()
            jr = HostJR()
            ' The database name is DBNAME, or WSREC.JinryoDir when DBNAME is empty, with the
            ' visit's saup appended.
            db = If(DBNAME = "", WSREC.JinryoDir, DBNAME) & jr.Saup
            ' The first six characters (year and month) of the visit's Ymd are appended to
            ' JYTABLE, or to "jy" when JYTABLE is empty.
            table = If(JYTABLE = "", "jy", JYTABLE) & Strings.Left(jr.Ymd & "", 6)
            spr.Sheets(0).RowCount = 0
        End Sub

        Public Sub mSearch()
            ' A month may have no orders table. Stopping here leaves the grid empty, as
            ' Environment_Setting cleared it.
            If jr.Chart & "" = "" OrElse Not TableExist(myCon, "", db, table) Then Exit Sub
            Fill("SELECT jy_auto, jy_yscode AS 코드, jy_myung AS 명칭, jy_ilto AS 일투, jy_haesu AS 횟수, jy_chongto AS 일수, jy_yongbup AS 용법, jy_actuser AS 실시자, jy_actdate AS 실시일시 FROM `" & table &
                 "` WHERE jy_saup = @saup AND jy_chart = @chart AND jy_ymd = @ymd AND jy_jinchal = @jinchal AND jy_dc <> '1' ORDER BY jy_dup", db,
                 New MySqlParameter("@saup", jr.Saup & ""), New MySqlParameter("@chart", jr.Chart & ""), New MySqlParameter("@ymd", jr.Ymd & ""), New MySqlParameter("@jinchal", jr.Jinchal & ""))
        End Sub
    End Class
End Namespace
