' Stands in for the in-house library's TabFixing and TabMoving: the user's hold on a tab of the screen's main tab
' strip, and the order and hiding of its tabs, both from the strip's right-click menu.
Imports DevComponents.DotNetBar

Namespace pelnodexModCommon
    ' "탭 고정": the tab selected when ticked stays the one a newly loaded patient opens on.
    Public Class TabFixing
        Public Property isTabFixing As Boolean
        Public Property fixingTabIndex As Integer

        Public Sub New(tab As TabControl)
            If tab.ContextMenuStrip Is Nothing Then tab.ContextMenuStrip = New ContextMenuStrip
            Dim item As New ToolStripMenuItem("탭 고정") With {.CheckOnClick = True}
            AddHandler item.CheckedChanged, Sub()
                                                isTabFixing = item.Checked
                                                fixingTabIndex = tab.SelectedTabIndex
                                            End Sub
            tab.ContextMenuStrip.Items.Add(item)
        End Sub
    End Class

    ' Moves the selected tab before or after its visible neighbour, hides it, shows the hidden ones again or resets the
    ' order; the fixed tabs (given) stay where they are. The screen keeps the order as GetSaveString gives it (tab names,
    ' comma-separated, a hidden one led by "-") and hands it back to Load; TabOrderChanged/TabOrderCleared tell it to.
    Public Class TabMoving
        Public Delegate Sub DelegateTabVisibleFunction()
        Public Event TabOrderChanged As EventHandler
        Public Event TabOrderCleared As EventHandler
        Public ReadOnly Property IsWorking As Boolean
        Private ReadOnly _tab As TabControl, _fixed As List(Of Object), _visible As DelegateTabVisibleFunction
        Private ReadOnly _first As List(Of BaseItem), _hidden As New HashSet(Of String)

        Public Sub New(form As Form, tab As TabControl, fixedTabs As Object(), visible As DelegateTabVisibleFunction)
            _tab = tab : _fixed = fixedTabs.ToList() : _visible = visible
            _first = tab.Tabs.ToList()
            If tab.ContextMenuStrip Is Nothing Then tab.ContextMenuStrip = New ContextMenuStrip
            tab.ContextMenuStrip.Items.Add("◀ 앞으로 이동", Nothing, Sub() Move(-1))
            tab.ContextMenuStrip.Items.Add("뒤로 이동 ▶", Nothing, Sub() Move(1))
            tab.ContextMenuStrip.Items.Add("탭 숨기기", Nothing, Sub() HideSelected())
            tab.ContextMenuStrip.Items.Add("숨긴 탭 보이기", Nothing, Sub() ShowHidden())
            tab.ContextMenuStrip.Items.Add("탭 순서 초기화", Nothing, Sub() Reset())
        End Sub

        Private Sub Move(direction As Integer)
            Dim t As BaseItem = _tab.SelectedTab
            If t Is Nothing OrElse _fixed.Contains(t) Then Return
            Dim i As Integer = _tab.Tabs.IndexOf(t) + direction
            While i >= 0 AndAlso i < _tab.Tabs.Count AndAlso Not _tab.Tabs(i).Visible
                i += direction
            End While
            If i < 0 OrElse i >= _tab.Tabs.Count OrElse _fixed.Contains(_tab.Tabs(i)) Then Return
            Rearrange(Sub()
                          _tab.Tabs.Remove(t)
                          _tab.Tabs.Insert(i, t)
                      End Sub)
            RaiseEvent TabOrderChanged(Me, EventArgs.Empty)
        End Sub

        Private Sub HideSelected()
            Dim t As BaseItem = _tab.SelectedTab
            If t Is Nothing OrElse _fixed.Contains(t) Then Return
            _hidden.Add(t.Name)
            Rearrange(Sub() t.Visible = False)
            RaiseEvent TabOrderChanged(Me, EventArgs.Empty)
        End Sub

        Private Sub ShowHidden()
            Rearrange(Sub()
                          Unhide()
                          _visible?.Invoke()
                      End Sub)
            RaiseEvent TabOrderChanged(Me, EventArgs.Empty)
        End Sub

        Private Sub Reset()
            Rearrange(Sub()
                          Unhide()
                          _tab.Tabs.Clear()
                          _tab.Tabs.AddRange(_first.ToArray())
                          _visible?.Invoke()
                      End Sub)
            RaiseEvent TabOrderCleared(Me, EventArgs.Empty)
        End Sub

        Private Sub Unhide()
            For Each t In _tab.Tabs.Where(Function(x) _hidden.Contains(x.Name))
                t.Visible = True
            Next
            _hidden.Clear()
        End Sub

        ' Changes the strip with IsWorking set (the screen loads nothing meanwhile) and keeps the selected tab selected.
        Private Sub Rearrange(change As Action)
            Dim sel As TabItem = _tab.SelectedTab
            _IsWorking = True
            Try
                change()
                If sel IsNot Nothing AndAlso sel.Visible Then _tab.SelectedTab = sel Else _tab.SelectedTab = _tab.Tabs.OfType(Of TabItem).FirstOrDefault(Function(x) x.Visible)
            Finally
                _IsWorking = False
            End Try
        End Sub

        ' Hides the tabs the user hid (after the screen has set which tabs show).
        Public Sub Hide_Tab()
            For Each t In _tab.Tabs.Where(Function(x) _hidden.Contains(x.Name) AndAlso x.Visible).ToList()
                t.Visible = False
            Next
        End Sub

        Public Sub Load(setting As String)
            If Trim(setting & "") = "" Then Return
            Dim names As String() = Split(setting, ",")
            _hidden.Clear()
            For Each n In names.Where(Function(x) x.StartsWith("-"))
                _hidden.Add(Mid(n, 2))
            Next
            Rearrange(Sub()
                          Dim pos As Integer = 0
                          For Each n In names.Select(Function(x) x.TrimStart("-"c))
                              Dim t As BaseItem = _tab.Tabs.FirstOrDefault(Function(x) x.Name = n)
                              If t Is Nothing OrElse _fixed.Contains(t) Then Continue For
                              While pos < _tab.Tabs.Count AndAlso _fixed.Contains(_tab.Tabs(pos))
                                  pos += 1
                              End While
                              _tab.Tabs.Remove(t)
                              _tab.Tabs.Insert(Math.Min(pos, _tab.Tabs.Count), t)
                              pos += 1
                          Next
                          Hide_Tab()
                      End Sub)
        End Sub

        Public Function GetSaveString() As String
            Return String.Join(",", _tab.Tabs.Select(Function(x) If(_hidden.Contains(x.Name), "-", "") & x.Name))
        End Function
    End Class
End Namespace
