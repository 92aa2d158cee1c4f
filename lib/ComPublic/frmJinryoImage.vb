' Stands in for the in-house ComPublic.frmJinryoImage, the 진료이미지 tab of the consultation screens: the patient's
' chart images kept in the site's image folder (WSREC.ChartImgDir & saup & yyyy, files <chart>_<yyyyMMdd>…), listed
' by file and shown when clicked. frmJinryoChart shows the same in a window of its own.
Imports pelnodexModCommon.modCommon

Namespace ComPublic
    Public Class frmJinryoImage
        Inherits Form

        Public Public_Main As Object
        Public WithEvents lstImage As New ListBox With {.Dock = DockStyle.Left, .Width = 200}
        Public picImage As New PictureBox With {.Dock = DockStyle.Fill, .SizeMode = PictureBoxSizeMode.Zoom}

        Sub New()
            Text = "진료이미지"
            Controls.Add(picImage) : Controls.Add(lstImage)
        End Sub

        ' The images of the day ymd, or with allDays every image of the patient in that year's folder.
        Public Sub ImageLoad(ymd As String, Optional allDays As Boolean = False)
            mCancel(False)
            Dim jr = MainJr(Public_Main)
            Dim dir As String = (Trim(WSREC.ChartImgDir) & jr.Saup & Strings.Left(ymd, 4) & "\").Replace("\"c, IO.Path.DirectorySeparatorChar)
            If jr.Chart = "" OrElse Not IO.Directory.Exists(dir) Then Return
            For Each f In IO.Directory.GetFiles(dir, jr.Chart & "_" & If(allDays, "", ymd) & "*").OrderBy(Function(x) x)
                lstImage.Items.Add(IO.Path.GetFileName(f))
            Next
            lstImage.Tag = dir
        End Sub

        ' Clears the picture shown; without keepList the list too.
        Public Sub mCancel(Optional keepList As Boolean = False)
            picImage.Image?.Dispose()
            picImage.Image = Nothing
            If Not keepList Then lstImage.Items.Clear()
        End Sub

        Private Sub lstImage_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstImage.SelectedIndexChanged
            If lstImage.SelectedItem Is Nothing Then Return
            mCancel(True)
            Try
                Using s As New IO.FileStream(IO.Path.Combine(CStr(lstImage.Tag), CStr(lstImage.SelectedItem)), IO.FileMode.Open, IO.FileAccess.Read)
                    picImage.Image = New Bitmap(Image.FromStream(s))
                End Using
            Catch ex As Exception
                Msg("이미지를 열 수 없습니다." & vbCrLf & ex.Message)
            End Try
        End Sub
    End Class

    ' The patient's chart in a window of its own (the consultation screen's chart view when no EMR chart is set up).
    Public Class frmJinryoChart
        Inherits Form

        Public Public_Main As Object
        ReadOnly images As New frmJinryoImage With {.TopLevel = False, .FormBorderStyle = FormBorderStyle.None, .Dock = DockStyle.Fill}

        Sub New()
            Size = New Size(900, 650)
            Controls.Add(images)
        End Sub

        Public Sub Environment_Setting(Optional gubun As Integer = 0)
            Dim jr = MainJr(Public_Main)
            Text = "진료차트 - " & jr.Chart & " " & jr.Suname
            images.Public_Main = Public_Main
            images.Show()
            images.ImageLoad(MainYmd(Public_Main), True)
        End Sub
    End Class
End Namespace
