' Stands in for the in-house library pelnodexModCommon (module modCommon): the members the admission record calls.
Namespace pelnodexModCommon
    Partial Public Module modCommon
        ' An image kept in a column (member.user_sign, setup.su_image): the bytes of a picture file, or those bytes as Base64 text.
        Public Function ImgLoad(data As Object) As Image
            If data Is Nothing OrElse IsDBNull(data) Then Return Nothing
            Dim bytes As Byte() = If(TypeOf data Is Byte(), DirectCast(data, Byte()), Convert.FromBase64String(CStr(data)))
            If bytes.Length = 0 Then Return Nothing
            Using ms As New IO.MemoryStream(bytes)
                Return New Bitmap(Image.FromStream(ms))
            End Using
        End Function
    End Module
End Namespace
