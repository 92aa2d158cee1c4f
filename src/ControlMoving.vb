' Lets the user drag one myButton up and down inside a panel while the panel's other myButtons
' re-stack into a column ordered by their current Top. On release every button is snapped into
' place and its position is saved as hot_seq in the hotkey table. The constructor wires the three
' mouse handlers, which share the dragging flag and the grab offset dragStartY.
Imports System.Windows.Forms
Imports System.Drawing

Imports pelnodexModCommon.modCommon
Imports pelnodexControls
Imports System.Linq
Imports MySql.Data.MySqlClient


Friend Class ControlMoving

    Private dragging As Boolean
    Private dragStartY As Integer
    Private panel As Panel
    Private mybtn As myButton
    Private Hanbang As Boolean
    Private userID As String

    ''' <summary>
    ''' Returns only the panel's myButtons, sorted by Top ascending; other control types are
    ''' ignored. OrderBy is stable, so buttons with equal Top keep their Controls order.
    ''' </summary>
    Private Function Get_ListCtrl(Panel As Panel) As List(Of myButton)

        Dim ctrlList As New List(Of ControlRecord)
        Dim Result As New List(Of myButton)

        Dim key As ControlRecord

        For Each ctrl As Control In Panel.Controls
            If TypeOf ctrl Is myButton Then
                key = New ControlRecord
                key.Ctrl = ctrl
                key.Top = ctrl.Top
                ctrlList.Add(key)
            End If
        Next

        For Each t As ControlRecord In ctrlList.OrderBy(Function(ByVal r) r.Top)
            Result.Add(t.Ctrl)
        Next

        Return Result

    End Function
    Public Sub New(panel As Panel, mybtn As myButton, Hanbang As Boolean, userID As String)

        Me.panel = panel
        Me.mybtn = mybtn
        Me.Hanbang = Hanbang
        Me.userID = userID

        ' Only this one button gets handlers, so one ControlMoving instance is needed per
        ' draggable button.
        AddHandler mybtn.MouseDown, New MouseEventHandler(AddressOf startDrag)
        AddHandler mybtn.MouseMove, New MouseEventHandler(AddressOf whileDragging)
        AddHandler mybtn.MouseUp, New MouseEventHandler(AddressOf endDrag)

    End Sub

    Private Sub startDrag(sender As Object, e As MouseEventArgs)
        dragging = True
        ' e.Y is in the button's own coordinates, so this is the grab point on the button.
        dragStartY = e.Y
    End Sub

    Private Sub whileDragging(sender As Object, e As MouseEventArgs)
        If dragging Then
            ' Moving by the difference keeps the cursor on the same grab point: grabbed at y=10,
            ' mouse now at y=14, so the button moves down 4.
            mybtn.Top += e.Y - dragStartY
            ControlLocationSetting(panel, mybtn)
        End If
    End Sub

    Private Sub endDrag(sender As Object, e As EventArgs)
        dragging = False
        ControlLocationSetting(panel, Nothing)
    End Sub

    ''' <summary>
    ''' Passing the dragged button skips it so it stays under the mouse; passing Nothing snaps every
    ''' button and saves the order.
    ''' </summary>
    Private Sub ControlLocationSetting(panel As Panel, myCtrl As myButton)

        Dim ctrlList As List(Of myButton) = Get_ListCtrl(panel)

        For i As Integer = 0 To ctrlList.Count - 1

            If ctrlList(i) IsNot myCtrl Then

                ' Rows are 26 pixels apart with a 5-pixel margin: index 2 with no scroll gets Top
                ' 57. The scroll value is subtracted because Top is measured from the visible area
                ' of a scrolled panel.
                ctrlList(i).Top = (i * 26) + 5 - panel.VerticalScroll.Value
                ctrlList(i).Left = 5

            End If

        Next

        ' The order is saved only on mouse release, not on every move.
        If myCtrl Is Nothing Then
            Seq_Update(ctrlList)
        End If

        panel.AutoScrollOffset = New Point(0, -100)

    End Sub
    ''' <summary>
    ''' Writes each button's 1-based list position, one UPDATE per button, matched by tab, button,
    ''' the Hanbang flag and the user.
    ''' </summary>
    Private Sub Seq_Update(ctrlList As List(Of myButton))

        Dim SQL As String

        For i As Integer = 0 To ctrlList.Count - 1

            SQL = " UPDATE hotkey SET "
            SQL += " hot_seq = " & (i + 1)
            SQL += " WHERE hot_tab = '" & SqlText(ctrlList(i).hotR.Tab) & "' "
            SQL += " AND hot_button = '" & SqlText(ctrlList(i).hotR.Button) & "' "
            SQL += " AND hot_hanbang = '" & If(Hanbang, "1", "0") & "' "
            SQL += $" AND hot_id = '{SqlText(userID)}'"

            My_EXECUTE(myCon, SQL, WSREC.DBDir)

        Next

    End Sub

    ''' <summary>
    ''' A null value becomes an empty string before it is escaped.
    ''' </summary>
    Private Shared Function SqlText(value As String) As String
        Return MySqlHelper.EscapeString(If(value, ""))
    End Function

    Private Structure ControlRecord
        Public Ctrl As myButton
        Public Top As Integer
    End Structure

End Class
