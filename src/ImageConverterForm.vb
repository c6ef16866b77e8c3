''' <summary>
''' Turns a picture into resource data: one entry in the single-entry layout that Export writes and
''' Import reads, its data an RGB565 image as View reads it.
''' </summary>
Public Class ImageConverterForm
    Private ImageName As String

    Private Sub OpenImageButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenImageButton.Click
        Dim openDialog As New OpenFileDialog
        openDialog.Filter = "Image Files|*.bmp;*.png;*.jpg;*.gif"
        If openDialog.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
        Try
            PreviewPicture.Image = New Bitmap(openDialog.FileName)
            ImageName = IO.Path.GetFileNameWithoutExtension(openDialog.FileName)
        Catch ex As Exception
            MsgBox("Open Error:" + ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Data: byte 0 is 0, byte 1 the bits per pixel (16), bytes 2-3 height, bytes 4-5 width, then
    ''' each pixel row by row from the top as RGB565, two bytes little-endian. The file: 3-byte
    ''' extension "BMP", data length, data offset 12 + name length, name length byte, name, data.
    ''' </summary>
    Private Sub ConvertButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConvertButton.Click
        If PreviewPicture.Image Is Nothing Then Exit Sub
        Dim SSF As New SaveFileDialog
        SSF.Filter = "Bitmap File|*.bmp"
        SSF.FileName = ImageName
        If SSF.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
        Dim bm As Bitmap = PreviewPicture.Image
        Dim data(6 + 2 * bm.Width * bm.Height - 1) As Byte
        data(1) = 16
        BitConverter.GetBytes(CUShort(bm.Height)).CopyTo(data, 2)
        BitConverter.GetBytes(CUShort(bm.Width)).CopyTo(data, 4)
        Dim ctr As Integer = 6
        For y As Integer = 0 To bm.Height - 1
            For x As Integer = 0 To bm.Width - 1
                Dim c As Color = bm.GetPixel(x, y)
                Dim pixel As Integer = (CInt(c.R) >> 3) << 11 Or (CInt(c.G) >> 2) << 5 Or (CInt(c.B) >> 3)
                BitConverter.GetBytes(CUShort(pixel)).CopyTo(data, ctr)
                ctr += 2
            Next
        Next
        Dim name() As Byte = System.Text.ASCIIEncoding.ASCII.GetBytes(IO.Path.GetFileNameWithoutExtension(SSF.FileName))
        Dim FF As IO.FileStream = Nothing
        Try
            FF = New IO.FileStream(SSF.FileName, IO.FileMode.Create, IO.FileAccess.Write)
            Dim buffer() As Byte = System.Text.ASCIIEncoding.ASCII.GetBytes("BMP")
            FF.Write(buffer, 0, buffer.Length)
            buffer = BitConverter.GetBytes(data.Length)
            FF.Write(buffer, 0, buffer.Length)
            buffer = BitConverter.GetBytes(12 + name.Length)
            FF.Write(buffer, 0, buffer.Length)
            FF.WriteByte(name.Length)
            FF.Write(name, 0, name.Length)
            FF.Write(data, 0, data.Length)
        Catch ex As Exception
            MsgBox("Failed to Convert Image", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Error")
        Finally
            If FF IsNot Nothing Then FF.Close()
        End Try
    End Sub
End Class
