' Stands in for ComPublic.clsComPublic: the shared screen helpers the consultation screens call through an instance.
Imports pelnodexCalculateStructure.clsCalculateStructure
Imports pelnodexVarSetup.clsVarSetup

Namespace ComPublic
    Public Class clsComPublic
        Public Sub FirstChartLoad(frm As Object, usr As userRecord, jr As jrRecord, pgName As String, emrSignAuto As String)
            Global.Methods.FirstChartLoad(frm, usr, jr, pgName, emrSignAuto)
        End Sub
    End Class
End Namespace
