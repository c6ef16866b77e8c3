''' <summary>
''' Edits a resource container held in memory as the Entries list, shown one row per entry in
''' ResourceGrid. Opening parses a 7-byte header, then a chain of directory records ending at the
''' record whose end marker is &amp;H80, then each entry's data by its offset. Saving writes the
''' same layout back, with the data blobs packed in list order. Each grid row's colID holds its
''' entry's list index, and the delete, view, export, replace and offset code all look entries up
''' through it, so RemoveEntry must renumber rows whenever the list shrinks. Import, replace and
''' delete each finish with RecalculateOffsets so that the offsets saved next match the packed data.
''' </summary>
Public Class MainForm2
    ''' <summary>
    ''' List order is file order: btnSave writes directory records and data in this order and gives
    ''' the last record the end marker.
    ''' </summary>
    Public Entries As New List(Of CodeEntry)

    Private Sub MainForm2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Icon = AppResources.AppIcon
    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenButton.Click
        Dim openDialog As New OpenFileDialog
        openDialog.Filter = "VTFT Resource File (.vtftres)|*.vtftres"
        If openDialog.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
        Dim fieldLen As Byte
        Dim FS As IO.FileStream = Nothing
        FS = New IO.FileStream(openDialog.FileName, IO.FileMode.Open, IO.FileAccess.Read)
        ' Skips the 7-byte header that btnSave writes ("VRF" plus four bytes); its contents are
        ' not checked.
        FS.Seek(7, IO.SeekOrigin.Begin)
        Dim ok As Boolean
        Dim Check As Boolean = True
        ok = False
        Dim tmp4(3) As Byte
        Dim tmp As Byte() = Nothing
        Dim TM As CodeEntry
        Entries.Clear()
        ResourceGrid.Rows.Clear()

        ' Each pass reads one directory record of 15 + name-length bytes: type, end marker,
        ' offset, length, name length and name, then extension length and extension. The loop
        ' stops after the record whose end marker is &H80, or after a record fails a check; the
        ' failing record is still added and then discarded by the error branch.
        Do While (Check = True) And (ok = False)
            TM = New CodeEntry

            ' btnSave writes the record length into this byte, so on files it saved Type holds 15
            ' + name length.
            TM.Type = FS.ReadByte
            TM.EndMark = FS.ReadByte
            If TM.EndMark = &H80 Then
                ok = True
            End If
            FS.Read(tmp4, 0, 4)
            TM.DataOffset = BitConverter.ToUInt32(tmp4, 0)
            FS.Read(tmp4, 0, 4)
            TM.DataLen = BitConverter.ToUInt32(tmp4, 0)
            fieldLen = FS.ReadByte
            ' tmp is reused between records; ReDim sizes it to exactly fieldLen so GetString
            ' decodes only this name.
            ReDim Preserve tmp(fieldLen - 1)
            FS.Read(tmp, 0, fieldLen)

            TM.Name = System.Text.ASCIIEncoding.ASCII.GetString(tmp)
            fieldLen = FS.ReadByte
            ' The extension length must be 3 and the extension must be "bmp" or "BMP". Any other
            ' value marks the file invalid, while this pass still reads three bytes.
            If fieldLen <> &H3 Then Check = False
            ReDim Preserve tmp(2)
            FS.Read(tmp, 0, 3)
            TM.Ext = System.Text.ASCIIEncoding.ASCII.GetString(tmp)
            If (TM.Ext <> "bmp") And (TM.Ext <> "BMP") Then Check = False
            Entries.Add(TM)
        Loop
        If Check = False Then
            MsgBox("File format error", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Error")
            Entries.Clear()
            FS.Close()
            Exit Sub
        End If
        For Each F As CodeEntry In Entries
            ' CLng keeps the sum of two UInt32 values from overflowing; a single entry that
            ' reaches past the end of the file rejects the whole file.
            If CLng(F.DataOffset) + CLng(F.DataLen) > FS.Length Then
                MsgBox("File format error", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Error")
                Entries.Clear()
                FS.Close()
                Exit Sub
            End If
            ' Data is sized to DataLen and filled from DataOffset, so entries may lie anywhere in
            ' the file and in any order.
            ReDim Preserve F.Data(F.DataLen - 1)
            FS.Seek(F.DataOffset, IO.SeekOrigin.Begin)
            FS.Read(F.Data, 0, F.Data.Length)
        Next
        ' The index passed here is the list index, which later handlers read back from colID.
        For ii As Integer = 0 To Entries.Count - 1
            TM = Entries(ii)
            AddToGrid(TM, ii)
        Next

        FS.Close()

    End Sub
    ''' <summary>
    ''' Adds one row for cf and stores Index in colID. The size column shows the data byte count
    ''' with group separators, and the offset column shows 8 uppercase hex digits, so offset 42
    ''' becomes 0x0000002A.
    ''' </summary>
    Private Sub AddToGrid(ByVal cf As CodeEntry, ByVal Index As Integer)
        Dim df As Integer
        df = ResourceGrid.Rows.Add()
        ResourceGrid.Item("colID", df).Value = Index
        ResourceGrid.Item("colName", df).Value = cf.Name
        If cf.Ext = "bmp" Then
            ResourceGrid.Item("colType", df).Value = "Bitmap Image"
        ElseIf cf.Ext = "BMP" Then
            ResourceGrid.Item("colType", df).Value = "Bitmap Image"
        Else
            ResourceGrid.Item("colType", df).Value = "Unknown"
        End If
        ResourceGrid.Item("colSize", df).Value = Format(cf.Data.Length, "N0")
        ResourceGrid.Item("colOffset", df).Value = "0x" + Convert.ToString(cf.DataOffset, 16).PadLeft(8, "0").ToUpper
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewButton.Click
        ' With nothing loaded there is nothing to lose, so the form clears without asking.
        If Entries.Count = 0 Then
            Entries.Clear()
            ResourceGrid.Rows.Clear()
            Exit Sub
        End If
        Dim ch As DialogResult = MsgBox("Create new Resource?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Create")
        If ch = Windows.Forms.DialogResult.No Then Exit Sub
        Entries.Clear()
        ResourceGrid.Rows.Clear()
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpButton.Click
        Desktop.Open("Help.chm")
    End Sub

    ''' <summary>
    ''' Previews an entry as an RGB565 image. Only the uppercase "BMP" extension is accepted here.
    ''' </summary>
    Private Sub btnView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewButton.Click
        Dim FORM_Viewer As New ImagePreviewForm
        If ResourceGrid.SelectedRows.Count = 0 Then Exit Sub
        ' The entry is found through colID, not through the row's position in the grid.
        Dim selectedIndex As Integer = ResourceGrid.SelectedRows.Item(0).Cells("colID").Value
        Dim tmpC() As Byte = Entries(selectedIndex).Data
        If Entries(selectedIndex).Ext <> "BMP" Then
            MsgBox("Unsupported file format", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Error")
            Exit Sub
        End If
        ' Byte 1 holds the bit depth, bytes 2-3 the height and bytes 4-5 the width, both
        ' little-endian; pixel data starts at byte 6.
        If tmpC(1) <> 16 Then
            MsgBox("Image must be 16-bit", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Error")
            Exit Sub
        End If


        Dim I1 As Integer
        Dim ctr As Integer = 6
        Dim R, G, B As Byte
        Dim TMPPIC As UInt16
        Dim SizeW As UInt16 = BitConverter.ToUInt16(tmpC, 4)
        Dim SizeH As UInt16 = BitConverter.ToUInt16(tmpC, 2)
        ' Each pixel takes two bytes, stored row by row, so a 320 by 240 image needs 6 + 153,600
        ' bytes; CLng keeps the product from overflowing.
        If tmpC.Length < 6 + 2 * CLng(SizeW) * SizeH Then
            MsgBox("File format error", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Error")
            Exit Sub
        End If
        Dim bm As New Bitmap(SizeW, SizeH)
        For I1 = 0 To bm.Height - 1
            For j As Integer = 0 To bm.Width - 1
                TMPPIC = BitConverter.ToUInt16(tmpC, ctr)
                ctr += 2
                ' Each 16-bit pixel splits into 5 red, 6 green and 5 blue bits, and each part is
                ' shifted up to fill a byte. For example, 0xF800 gives red 248, green 0, blue 0,
                ' and 0xFFFF gives 248, 252, 248.
                R = (TMPPIC >> 11) And &H1F
                R = R << 3
                G = (TMPPIC >> 5) And &H3F
                G = G << 2
                B = TMPPIC And &H1F
                B = B << 3
                bm.SetPixel(j, I1, Color.FromArgb(R, G, B))
            Next
        Next

        FORM_Viewer.PictureBox1.Image = bm
        With FORM_Viewer
            Dim captionHeight, borderWidth As Integer
            ' Both are taken from the gap between outer and client size. The window is sized to leave
            ' 12 pixels on every side of the picture box.
            borderWidth = (.Width - .ClientSize.Width) / 2
            captionHeight = .Height - .ClientSize.Height - 2 * borderWidth
            .Width = borderWidth + 12 + .PictureBox1.Width + 12 + borderWidth
            .Height = captionHeight + borderWidth + 12 + .PictureBox1.Height + 12 + borderWidth
        End With

        FORM_Viewer.ShowDialog()
    End Sub

    Private Sub dgv_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ResourceGrid.MouseDoubleClick
        ' A double-click on the grid runs the same preview as the View button.
        ViewButton.PerformClick()
    End Sub

    Private Sub btnGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GenerateButton.Click
        ' MainForm is shown modally and disposed once it closes.
        Dim GenerateForm As New MainForm
        GenerateForm.ShowDialog()
        GenerateForm.Dispose()
    End Sub

    ''' <summary>
    ''' Lays the data out back to back right after the directory, in list order, which is exactly
    ''' how btnSave writes it. Each entry adds 15 + name length to the directory. With names of 1
    ''' and 4 characters the directory is 16 + 19 = 35 bytes, so the first entry starts at 7 + 35 =
    ''' 42 and the second at 42 plus the first entry's data length.
    ''' </summary>
    Public Sub RecalculateOffsets()
        If Entries.Count = 0 Then Exit Sub
        Dim directoryLen As Integer = 0
        For ii As Integer = 0 To Entries.Count - 1
            directoryLen += 15 + Entries(ii).Name.Length
        Next
        Entries(0).DataOffset = 7 + directoryLen
        For ii As Integer = 1 To Entries.Count - 1
            Entries(ii).DataOffset = Entries(ii - 1).DataOffset + Entries(ii - 1).Data.Length
        Next
        ' Rows are matched to entries through colID, so colID must already equal the list index
        ' when this runs.
        For Each Row As DataGridViewRow In ResourceGrid.Rows
            Dim ii As Integer = Row.Cells("colID").Value
            Row.Cells("colOffset").Value = "0x" + Convert.ToString(Entries(ii).DataOffset, 16).PadLeft(8, "0").ToUpper

        Next
    End Sub

    ''' <summary>
    ''' Removes the entry at selectedIndex and shifts every grid colID above it down by one, so rows
    ''' again match list positions; removing index 1 of three turns colID 2 into 1. The caller
    ''' removes the grid row itself.
    ''' </summary>
    Public Sub RemoveEntry(ByVal selectedIndex As Integer)
        Dim last As Boolean = False
        If selectedIndex = Entries.Count - 1 Then last = True
        Entries.RemoveAt(selectedIndex)
        ' When the last entry goes, the new last one takes the &H80 end marker; btnSave writes the
        ' marker from list position in any case.
        If last = True Then
            If Entries.Count > 0 Then
                Entries(Entries.Count - 1).EndMark = &H80
            End If
        End If
        For ii As Integer = 0 To ResourceGrid.Rows.Count - 1
            If ResourceGrid.Rows(ii).Cells("colID").Value > selectedIndex Then
                With ResourceGrid.Rows(ii).Cells("colID")
                    .Value = .Value - 1
                End With
            End If

        Next

    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteButton.Click
        If ResourceGrid.SelectedRows.Count = 0 Then Exit Sub
        Dim result As DialogResult = MsgBox("Delete Selected Resource?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, "Direct Delete")
        If result = Windows.Forms.DialogResult.No Then Exit Sub
        Dim selectedIndex As Integer = ResourceGrid.SelectedRows.Item(0).Cells("colID").Value
        ' Order matters here. The row goes first, then RemoveEntry renumbers the remaining rows,
        ' and only then can RecalculateOffsets index Entries through colID without reaching past
        ' the shortened list.
        ResourceGrid.Rows.Remove(ResourceGrid.SelectedRows.Item(0))
        RemoveEntry(selectedIndex)
        RecalculateOffsets()

    End Sub

    Private Sub btnImageToRes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImageToResButton.Click
        Dim converter As New ImageConverterForm
        converter.ShowDialog()

    End Sub

    ''' <summary>
    ''' Reads a single-resource file in the layout btnExport writes: a 3-byte extension, a 4-byte
    ''' length, a 4-byte offset, the name length and name, then the data.
    ''' </summary>
    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportButton.Click
        Dim openDialog As New OpenFileDialog
        openDialog.Filter = "Bitmap File|*.bmp"
        openDialog.Multiselect = False
        If openDialog.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
        Dim ff As IO.FileStream = Nothing
        Dim len As Integer
        Dim tmp As New CodeEntry
        Dim tmpA() As Byte = Nothing
        Try
            ff = New IO.FileStream(openDialog.FileName, IO.FileMode.Open, IO.FileAccess.Read)
            ReDim Preserve tmpA(2)
            ff.Read(tmpA, 0, 3)
            tmp.Ext = System.Text.ASCIIEncoding.ASCII.GetString(tmpA)

            ReDim Preserve tmpA(3)

            ff.Read(tmpA, 0, 4)
            tmp.DataLen = BitConverter.ToUInt32(tmpA, 0)
            ff.Read(tmpA, 0, 4)
            ' This offset is kept only until RecalculateOffsets replaces it; the data is read from
            ' the current position instead.
            tmp.DataOffset = BitConverter.ToUInt32(tmpA, 0)

            len = ff.ReadByte
            ReDim Preserve tmpA(len - 1)
            ff.Read(tmpA, 0, len)
            tmp.Name = System.Text.ASCIIEncoding.ASCII.GetString(tmpA)
            ' Rejects a length larger than the bytes left after the header; the exception goes to
            ' the Catch below.
            If CLng(tmp.DataLen) > ff.Length - ff.Position Then
                Throw New IO.InvalidDataException("File format error")
            End If
            ReDim Preserve tmp.Data(tmp.DataLen - 1)
            ff.Read(tmp.Data, 0, tmp.DataLen)
            Entries.Add(tmp)
            AddToGrid(tmp, Entries.Count - 1)
            ' The added record lengthens the directory, so every entry's offset moves, not only
            ' the new one's.
            RecalculateOffsets()
        Catch ex As Exception

            MsgBox("Open Error:" + ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Error")
        Finally
            If ff IsNot Nothing Then
                ff.Close()
            End If
        End Try


    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportButton.Click
        If ResourceGrid.SelectedRows.Count = 0 Then Exit Sub
        Dim selectedindex As Integer = ResourceGrid.SelectedRows(0).Cells("colID").Value
        Dim F As CodeEntry = Entries(selectedindex)
        Dim SSF As New SaveFileDialog
        SSF.Filter = "Bitmap File|*.bmp"
        SSF.FileName = F.Name
        If SSF.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
        Dim FF As IO.FileStream = Nothing
        Try
            FF = New IO.FileStream(SSF.FileName, IO.FileMode.Create, IO.FileAccess.Write)
            Dim buffer() As Byte = System.Text.ASCIIEncoding.ASCII.GetBytes(F.Ext)
            FF.Write(buffer, 0, buffer.Length)
            buffer = BitConverter.GetBytes(F.DataLen)
            FF.Write(buffer, 0, buffer.Length)
            ' The header takes 3 + 4 + 4 + 1 + name length bytes, so 12 + name length is where the
            ' data starts; a name of 4 characters gives 16.
            buffer = BitConverter.GetBytes(12 + F.Name.Length)
            FF.Write(buffer, 0, buffer.Length)
            buffer = System.Text.ASCIIEncoding.ASCII.GetBytes(F.Name)
            FF.WriteByte(buffer.Length)
            FF.Write(buffer, 0, buffer.Length)
            FF.Write(F.Data, 0, F.Data.Length)

        Catch ex As Exception
            MsgBox("Failed to Export Resource File(vtftres format)", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Error")

        Finally
            If FF IsNot Nothing Then FF.Close()
        End Try

    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveButton.Click
        If Entries.Count = 0 Then Exit Sub
        Dim SF As New SaveFileDialog
        SF.Filter = "VTFT Resource File (.vtftres)|*.vtftres"
        If SF.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
        Dim FS As IO.FileStream = Nothing
        Dim buffer() As Byte = Nothing
        Try
            FS = New IO.FileStream(SF.FileName, IO.FileMode.Create, IO.FileAccess.Write)
            ' The header is "VRF" followed by the bytes 1, 0, 0, 0: seven bytes, the size that
            ' Open skips and that RecalculateOffsets adds.
            buffer = System.Text.ASCIIEncoding.ASCII.GetBytes("VRF")
            FS.Write(buffer, 0, buffer.Length)
            FS.WriteByte(1)
            FS.WriteByte(0)
            FS.WriteByte(0)
            FS.WriteByte(0)
            Dim i As Integer
            Dim tmp As CodeEntry
            For i = 0 To Entries.Count - 1
                tmp = Entries(i)
                FS.WriteByte(15 + tmp.Name.Length)
                ' Only the final record gets &H80, which is what ends Open's directory loop; the
                ' entries' EndMark fields are not used here.
                If i = Entries.Count - 1 Then
                    FS.WriteByte(&H80)
                Else
                    FS.WriteByte(0)
                End If
                ' Offsets are written as stored, while the data below is packed in list order.
                ' They match only when they already describe that packed layout, as
                ' RecalculateOffsets makes them.
                buffer = BitConverter.GetBytes(tmp.DataOffset)
                FS.Write(buffer, 0, buffer.Length)
                ' Data.Length is an Integer, so GetBytes yields the four bytes that Open reads as
                ' DataLen.
                buffer = BitConverter.GetBytes(tmp.Data.Length)
                FS.Write(buffer, 0, buffer.Length)
                FS.WriteByte(tmp.Name.Length)
                buffer = System.Text.ASCIIEncoding.ASCII.GetBytes(tmp.Name)
                FS.Write(buffer, 0, buffer.Length)
                FS.WriteByte(3)
                buffer = System.Text.ASCIIEncoding.ASCII.GetBytes(tmp.Ext)
                FS.Write(buffer, 0, buffer.Length)


            Next

            ' The blobs follow the directory directly, in the same order as the records that point
            ' at them.
            For i = 0 To Entries.Count - 1
                tmp = Entries(i)
                FS.Write(tmp.Data, 0, tmp.Data.Length)
            Next
        Catch ex As Exception
            MsgBox("File Save Error." + vbNewLine + "File is not saved.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Error")

        Finally
            If FS IsNot Nothing Then FS.Close()
        End Try
    End Sub

    Private Sub btnReplace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReplaceButton.Click
        If ResourceGrid.SelectedRows.Count = 0 Then Exit Sub

        Dim selectedindex As Integer = ResourceGrid.SelectedRows(0).Cells("colID").Value

        Dim openDialog As New OpenFileDialog
        openDialog.Filter = "Bitmap File|*.bmp"
        openDialog.Multiselect = False
        If openDialog.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
        Dim FF As IO.FileStream = Nothing
        Dim tmp As CodeEntry = Entries(selectedindex)
        Dim tmp2 As New CodeEntry
        Dim buffer() As Byte = Nothing
        Dim magic As String
        Try
            FF = New IO.FileStream(openDialog.FileName, IO.FileMode.Open, IO.FileAccess.Read)
            ReDim Preserve buffer(2)
            FF.Read(buffer, 0, 3)
            magic = System.Text.ASCIIEncoding.ASCII.GetString(buffer)
            ' The replacement must carry the same three-byte extension, compared case-sensitively,
            ' so a "bmp" file will not replace a "BMP" entry.
            If magic <> tmp.Ext Then
                MsgBox("File Type Mismatch", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Error")
                FF.Close()
                Exit Sub
            End If
            ReDim Preserve buffer(3)
            FF.Read(buffer, 0, buffer.Length)
            tmp2.DataLen = BitConverter.ToUInt32(buffer, 0)
            FF.Read(buffer, 0, 4)
            tmp2.DataOffset = BitConverter.ToUInt32(buffer, 0)
            ' Unlike btnImport, this reads the data from the stored offset; for files written by
            ' btnExport that offset is 12 + name length, right after the name.
            If CLng(tmp2.DataOffset) + CLng(tmp2.DataLen) > FF.Length Then
                Throw New IO.InvalidDataException("File format error")
            End If
            tmp.DataLen = tmp2.DataLen
            ' The entry briefly holds the source file's offset. RecalculateOffsets below replaces
            ' it with the entry's place in the packed layout and shifts every later entry by the
            ' change in size.
            tmp.DataOffset = tmp2.DataOffset
            ReDim Preserve tmp.Data(tmp.DataLen - 1)
            FF.Seek(tmp.DataOffset, IO.SeekOrigin.Begin)
            FF.Read(tmp.Data, 0, tmp.Data.Length)
            RecalculateOffsets()

        Catch ex As Exception
            MsgBox("Failed to replace your resource" + vbNewLine + "Check your resource files.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Error")
        Finally
            If FF IsNot Nothing Then FF.Close()
        End Try
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutMenuItem.Click
        ' The About menu item and the About button show the same dialog.
        My.Forms.AboutDialog.ShowDialog()
    End Sub

    Private Sub btnAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutButton.Click
        My.Forms.AboutDialog.ShowDialog()
    End Sub

    Private Sub NewResourceFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewFileMenuItem.Click
        ' The menu items forward to the buttons through PerformClick, so each action's code lives
        ' only in its button handler.
        NewButton.PerformClick()
    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenMenuItem.Click
        OpenButton.PerformClick()
    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveMenuItem.Click
        SaveButton.PerformClick()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitMenuItem.Click
        Me.Close()
    End Sub

    Private Sub HelpToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpMenuItem.Click
        HelpButton.PerformClick()
    End Sub

    Private Sub ConvertImageToResourceDataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImageToResMenuItem.Click
        ImageToResButton.PerformClick()
    End Sub
End Class
