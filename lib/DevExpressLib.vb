' The in-house DevExpressLib: helpers for the DevExpress bar items (see stubs/controls/DevExpressXtraBars.vb).
Imports System.Runtime.CompilerServices
Imports DevExpress.XtraBars

Namespace DevExpressLib.BarButtonItemL

    Public Module Extensions
        ' Shows or hides a bar item (and so its menu entries).
        <Extension>
        Public Sub SetVisible(item As BarItem, visible As Boolean)
            item.Visibility = Visibility(visible)
        End Sub

        Public Function Visibility(visible As Boolean) As BarItemVisibility
            Return If(visible, BarItemVisibility.Always, BarItemVisibility.Never)
        End Function
    End Module

End Namespace
