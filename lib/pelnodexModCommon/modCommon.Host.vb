Imports System.Reflection

Namespace pelnodexModCommon
    Partial Public Module modCommon
        ' The names the three consultation screens give their visit record (frmNewJinchal, frmEMRJinchal, frmNewHJinchal).
        Public ReadOnly HostJrNames As String() = {"JR", "JrRecord", "_mainRecord"}

        ' A member of the screen that hosts a sub-form, a menu or a module library (its fields and properties, public or
        ' not, under the first of the given names it has); Nothing when it has none of them.
        Public Function HostMember(host As Object, ParamArray names As String()) As MemberInfo
            If host Is Nothing Then Return Nothing
            Const flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.IgnoreCase Or BindingFlags.DeclaredOnly
            For Each n As String In names
                Dim t As Type = host.GetType()
                Do While t IsNot Nothing
                    Dim f As FieldInfo = t.GetField(n, flags)
                    If f IsNot Nothing Then Return f
                    Dim p As PropertyInfo = t.GetProperty(n, flags)
                    If p IsNot Nothing AndAlso p.GetIndexParameters().Length = 0 Then Return p
                    t = t.BaseType
                Loop
            Next
            Return Nothing
        End Function

        Public Function HostValue(host As Object, ParamArray names As String()) As Object
            Dim m As MemberInfo = HostMember(host, names)
            If TypeOf m Is FieldInfo Then Return DirectCast(m, FieldInfo).GetValue(host)
            If TypeOf m Is PropertyInfo Then Return DirectCast(m, PropertyInfo).GetValue(host, Nothing)
            Return Nothing
        End Function

        Public Sub HostSet(host As Object, value As Object, ParamArray names As String())
            Dim m As MemberInfo = HostMember(host, names)
            If TypeOf m Is FieldInfo Then DirectCast(m, FieldInfo).SetValue(host, value)
            If TypeOf m Is PropertyInfo Then DirectCast(m, PropertyInfo).SetValue(host, value, Nothing)
        End Sub
    End Module
End Namespace
