' Shows a FrmMedinDataDialog built from a record's unfinished MedinDate entries: public Show
' closes any open instance, loads the entries, converts them group by group, and opens the form
' only when rows result.
Imports ComPublic
Imports ComPublic.JyRepository
Imports pelnodexCalculateStructure
Imports pelnodexModCommon


Public Class MedinDataDialog
    Private Shared Function GetJys(
                                jr As clsCalculateStructure.jrRecord, ByVal mids As List(Of MedinDateModel)) As List(Of clsCalculateStructure.jyRecord)

        Dim jys As New List(Of clsCalculateStructure.jyRecord)
        ' Entries sharing the first six characters of Ymd form one group; a group whose conversion
        ' throws adds nothing.
        For Each mid As IGrouping(Of String, MedinDateModel) In mids.GroupBy(Function(x) Left(x.Ymd, 6))
            Try
                jys.AddRange(GetJysFromMedinDates(jr.Saup, jr.Chart, jr.Yuhyung, jr.Jinchal, mid.Key, mids))
            Catch
            End Try

        Next
        Return jys.OrderByDescending(Function(x) x.Ymd).ToList()
    End Function

    Private Shared Sub Show(ByVal jys As List(Of clsCalculateStructure.jyRecord))
        If jys Is Nothing OrElse jys.Count = 0 Then Return
        Dim frm As New FrmMedinDataDialog(jys)
        frm.Show()
    End Sub

    Private Shared Sub CloseOpenedForm()
        Dim frm As FrmMedinDataDialog = Application.OpenForms("FrmMedinDataDialog")
        If frm IsNot Nothing Then
            frm.Close()
            frm.Dispose()
        End If
    End Sub

    Public Shared Sub Show(jr As clsCalculateStructure.jrRecord)
        ' Closing first leaves no stale dialog open, even when the checks below return early.
        CloseOpenedForm()

        If jr.Chart = "" OrElse jr.Weibgu <> "2" Then Return
        Dim medinDates As List(Of MedinDateModel) = MedinDateRepository.GetUnfinishedList(jr.Saup, jr.Chart, jr.Ymd, jr.Yuhyung, jr.Jinchal)
        Show(GetJys(jr, medinDates))
    End Sub
End Class
