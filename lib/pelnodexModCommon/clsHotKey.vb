' Stands in for the in-house library's clsHotKey (named as pelnodexCalculateStructure.clsHotKey, pelnodexModComRecord.clsHotKey
' and, mostly, unqualified beside modCommon): the hot-key tabs and buttons (table hotkey) and their order lists (hotkeylist).
Namespace pelnodexModCommon
    Partial Public Module modCommon
        Public Class clsHotKey
            ' One hotkey row: a tab (Button "") or a button on tab Tab.
            Public Class HotkeyRecord
                Public Tab As String = "", Button As String = "", TabName As String = "", ForeColor As String = "", BackColor As String = "", Details As String = ""
            End Class

            ' One order line of a button.
            Public Class HotkeyListRecord
                Public Gubun As String = "", Tab As String = "", Button As String = "", Code As String = "", Myung As String = "", EngMyung As String = ""
                Public Gu As String = "", weCode As String = "", ilto As String = "", Haesu As String = "", Chongto As String = "", Yongbup As String = ""
                Public Chamgo As String = "", Hanbang As String = "", Chim As String = "", Hyul1 As String = "", Hyul2 As String = "", Hyul3 As String = ""
                Public oneDose As String = "", interval As String = "", Junyong As String = "", Jgubun As String = ""
                Public maxHaesu As Double
            End Class

            Private Shared Function Col(dr As DataRow, name As String) As String
                Return If(dr.Table.Columns.Contains(name), Trim(dr(name) & ""), "")
            End Function

            ' A hotkey row as a record (the columns the query left out stay "").
            Public Shared Function Hotkey_Read(dr As DataRow) As HotkeyRecord
                Return New HotkeyRecord With {.Tab = Col(dr, "hot_tab"), .Button = Col(dr, "hot_button"), .TabName = Col(dr, "hot_tab"),
                    .ForeColor = Col(dr, "hot_forecolor"), .BackColor = Col(dr, "hot_backcolor"), .Details = Col(dr, "hot_details")}
            End Function

            Public Shared Function HotkeyList_Read(dr As DataRow) As HotkeyListRecord
                Dim r As New HotkeyListRecord
                For Each f In GetType(HotkeyListRecord).GetFields()
                    Dim v As String = Col(dr, "hotl_" & f.Name.ToLower())
                    f.SetValue(r, If(f.FieldType Is GetType(Double), CObj(Val(v)), v))
                Next
                Return r
            End Function

            ' The users who have hot keys for the side (hanbang), as hot_id and user_name, leaving out id.
            Public Shared Function HotkeyUserQuery(hanbang As Boolean, id As String) As String
                Return " SELECT hot_id, MAX(user_name) AS user_name FROM hotkey LEFT JOIN member ON user_id = hot_id " &
                       " WHERE hot_hanbang = '" & If(hanbang, "1", "0") & "' AND hot_id <> '" & SqlText(id) & "' GROUP BY hot_id ORDER BY hot_id "
            End Function

            ' The user's hotkey rows (tab "": all of them; else that tab's rows), tabs first.
            Public Shared Function GetHotkeyList(id As String, hanbang As Object, tab As String) As List(Of HotkeyRecord)
                Dim hb As String = If(TypeOf hanbang Is Boolean, If(CBool(hanbang), "1", "0"), Trim(hanbang & ""))
                Dim dt As DataTable = My_SELECT(myCon, "SELECT * FROM hotkey WHERE hot_id = @i AND hot_hanbang = @h" & If(tab = "", "", " AND hot_tab = @t") & " ORDER BY hot_gubun, hot_seq, hot_tab, hot_button",
                                                WSREC.DBDir, New MySql.Data.MySqlClient.MySqlParameter("@i", id), New MySql.Data.MySqlClient.MySqlParameter("@h", hb), New MySql.Data.MySqlClient.MySqlParameter("@t", tab))
                Return dt.Rows.Cast(Of DataRow).Select(Function(r) Hotkey_Read(r)).ToList()
            End Function
        End Class
    End Module
End Namespace
