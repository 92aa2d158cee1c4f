' Reads and changes one user's rows in the hotkey tables, scoped by ID and a Hanbang flag stored
' as "1" or "0". ChangeTab moves a button to another tab in both hotkey and hotkeylist, Exists
' tests for a tab or a tab/button pair, and GetTabs lists tab rows in saved order.
Imports pelnodexModCommon.modCommon
Imports System.Data
Imports MySql.Data.MySqlClient

Public Class HotkeyData

    Private ID As String
    Private Hanbang As String

    Public Sub New(ID As String, Hanbang As Boolean)
        Me.ID = ID
        Me.Hanbang = If(Hanbang, "1", "0")
    End Sub
    ''' <summary>
    ''' Both UPDATEs go in one execution call, so the button's rows in hotkey and hotkeylist move to
    ''' the new tab together.
    ''' </summary>
    Public Sub ChangeTab(oldTab As String, oldButton As String, newTab As String)

        Dim SQL As String = String.Format("
UPDATE hotkey SET
  hot_tab = '{0}' 
WHERE hot_id = '{1}'
AND hot_tab = '{2}'
AND hot_button = '{3}'
AND hot_hanbang = '{4}'; 

UPDATE hotkeylist SET 
  hotl_tab = '{5}' 
WHERE hotl_id = '{6}' 
AND hotl_tab = '{7}'
AND hotl_button = '{8}'
AND hotl_hanbang = '{9}'; ", SqlText(newTab), SqlText(ID), SqlText(oldTab), SqlText(oldButton), Hanbang, SqlText(newTab), SqlText(ID), SqlText(oldTab), SqlText(oldButton), Hanbang)

        My_EXECUTE(myCon, SQL, WSREC.DBDir)

    End Sub
    Public Function Exists(Tab As String, Optional Button As String = Nothing) As Boolean

        Dim strQuery As String = String.Format("
SELECT 1 FROM hotkey 
WHERE hot_id = '{0}' 
AND hot_tab = '{1}' 
AND hot_hanbang = '{2}' ", SqlText(ID), SqlText(Tab), Hanbang)

        ' In VB a string equals Nothing when it is empty, so both null and "" skip the button
        ' filter and check the whole tab.
        If Button <> Nothing Then
            strQuery += String.Format("
AND hot_button = '{0}' ", SqlText(Button))
        End If

        Dim dt As DataTable = My_SELECT(myCon, strQuery, WSREC.DBDir)
        Dim Result As Boolean = dt.Rows.Count > 0
        dt.Dispose()

        Return Result

    End Function
    Public Function GetTabs() As List(Of clsHotKey.HotkeyRecord)

        Dim Result As New List(Of clsHotKey.HotkeyRecord)

        ' Only rows with hot_gubun '1' are read, ordered by the hot_seq values that ControlMoving
        ' saves.
        Dim strQuery As String = String.Format("
SELECT hot_tab FROM hotkey 
WHERE hot_id = '{0}' 
AND hot_hanbang = '{1}' 
AND hot_gubun = '1' 
ORDER BY hot_seq ", SqlText(ID), Hanbang)

        Dim dt As DataTable = My_SELECT(myCon, strQuery, WSREC.DBDir)

        If dt.Rows.Count > 0 Then

            Dim hotR As clsHotKey.HotkeyRecord

            For Each dr As DataRow In dt.Rows

                hotR = clsHotKey.Hotkey_Read(dr)
                Result.Add(hotR)

            Next

        End If

        dt.Dispose()
        Return Result

    End Function

    ''' <summary>
    ''' A null value becomes an empty string before it is escaped.
    ''' </summary>
    Private Shared Function SqlText(value As String) As String
        Return MySqlHelper.EscapeString(If(value, ""))
    End Function

End Class
