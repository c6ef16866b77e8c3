''' <summary>
''' The resource file jobs of MainForm2, each through its toolbar button with the dialogs answered.
''' The files hold "logo" (a 2x1 16-bit image, 10 bytes) and "ok" (4 bytes): a directory of
''' 19 + 17 bytes after the 7-byte header puts their data at 43 and 53.
''' </summary>
Public Class EditorTests
    ''' <summary>
    ''' An instance field, and xUnit makes a new instance for each test, so each test writes into
    ''' its own folder.
    ''' </summary>
    Private ReadOnly Folder As String = TempFolder()
    ''' <summary>
    ''' 6 header bytes plus two 2-byte pixels give the 10 bytes; &amp;HF800 sets only the five red
    ''' bits, &amp;H7E0 only the six green bits.
    ''' </summary>
    Private ReadOnly Logo As Byte() = ImageData(2, 1, &HF800US, &H7E0US)
    Private ReadOnly Ok As Byte() = {1, 2, 3, 4}

    Private Function Rows(editor As MainForm2, column As String) As String()
        ' Reads each row's shown value in the named column, in grid order.
        Return editor.ResourceGrid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(column).Value.ToString()).ToArray()
    End Function

    Private Sub SelectRow(editor As MainForm2, index As Integer)
        ' Clearing first leaves exactly one row selected for the handler that follows.
        editor.ResourceGrid.ClearSelection()
        editor.ResourceGrid.Rows(index).Selected = True
    End Sub

    <Fact>
    Public Sub NewAsksBeforeEmptyingTheList()
        Dim editor As MainForm2 = ShowEditor()
        OpenFile(editor, Folder, ResourceFile("BMP", ("logo", Logo)))
        ' The first New is refused with No and keeps the entry; the second is accepted.
        Dim answers As New Answerer(Press("No"), Press("Yes"))
        editor.NewButton.PerformClick()
        Assert.Equal(1, editor.Entries.Count)
        editor.NewButton.PerformClick()
        answers.Finish()
        Assert.Equal({"Create new Resource?", "Create new Resource?"}, answers.Messages)
        Assert.Empty(editor.Entries)
        Assert.Equal(0, editor.ResourceGrid.Rows.Count)
    End Sub

    <Fact>
    Public Sub OpenListsEntriesAndRejectsAnotherExtension()
        Dim editor As MainForm2 = ShowEditor()
        OpenFile(editor, Folder, ResourceFile("BMP", ("logo", Logo), ("ok", Ok)))
        Assert.Equal({"logo", "ok"}, Rows(editor, "colName"))
        Assert.Equal({"Bitmap Image", "Bitmap Image"}, Rows(editor, "colType"))
        Assert.Equal({"10", "4"}, Rows(editor, "colSize"))
        ' Offsets show as eight hex digits: 43 is 0x2B and 43 + 10 = 53 is 0x35.
        Assert.Equal({"0x0000002B", "0x00000035"}, Rows(editor, "colOffset"))
        Assert.Equal(Ok, editor.Entries(1).Data)

        ' A file whose records name "PNG" is refused after its message box, and the list is left
        ' empty, not as it was.
        Dim answers As Answerer = OpenFile(editor, Folder, ResourceFile("PNG", ("logo", Logo)), Press("OK"))
        Assert.Equal({"File format error"}, answers.Messages)
        Assert.Empty(editor.Entries)
        Assert.Equal(0, editor.ResourceGrid.Rows.Count)

        ' Data that runs past the end of the file.
        Dim truncated As Byte() = ResourceFile("BMP", ("logo", Logo), ("ok", Ok))
        ' Dropping the last byte leaves only three of ok's four stated bytes in the file.
        answers = OpenFile(editor, Folder, truncated.Take(truncated.Length - 1).ToArray(), Press("OK"))
        Assert.Equal({"File format error"}, answers.Messages)
        Assert.Empty(editor.Entries)
    End Sub

    <Fact>
    Public Sub SaveWritesBackTheFileOpened()
        Dim editor As MainForm2 = ShowEditor()
        Dim original As Byte() = ResourceFile("BMP", ("logo", Logo), ("ok", Ok))
        OpenFile(editor, Folder, original)
        Dim saved As String = Path.Combine(Folder, "saved.vtftres")
        Dim answers As New Answerer(FileName(saved))
        editor.SaveButton.PerformClick()
        answers.Finish()
        ' Byte equality shows that Save rebuilds header, record sizes, end mark, offsets and data
        ' exactly as the file had them.
        Assert.Equal(original, File.ReadAllBytes(saved))
    End Sub

    <Fact>
    Public Sub ViewShowsSixteenBitImagesOnly()
        Dim editor As MainForm2 = ShowEditor()
        Dim eightBit As Byte() = ImageData(1, 1, 0)
        ' Byte 1 is the bits per pixel, so this 1x1 entry fails View's 16-bit check.
        eightBit(1) = 8
        OpenFile(editor, Folder, ResourceFile("BMP", ("logo", Logo), ("ok", eightBit)))
        Dim shown As Bitmap = Nothing
        ' The first View runs with no row picked by the test and shows logo; the picture is copied
        ' before the window closes.
        Dim answers As New Answerer(Sub(f)
                                        shown = New Bitmap(DirectCast(f, ImagePreviewForm).PictureBox1.Image)
                                        f.Close()
                                    End Sub, Press("OK"), Press("OK"))
        editor.ViewButton.PerformClick()
        Assert.Equal(New Size(2, 1), shown.Size)
        ' RGB565 widens back to 8 bits without filling the low bits: red 31 << 3 = 248, green 63
        ' << 2 = 252.
        Assert.Equal(Color.FromArgb(248, 0, 0).ToArgb(), shown.GetPixel(0, 0).ToArgb())
        Assert.Equal(Color.FromArgb(0, 252, 0).ToArgb(), shown.GetPixel(1, 0).ToArgb())
        SelectRow(editor, 1)
        ' The 8-bit entry gives the first message, answered by the first OK.
        editor.ViewButton.PerformClick()
        ' View takes only the uppercase extension that the converter writes.
        editor.Entries(0).Ext = "bmp"
        SelectRow(editor, 0)
        editor.ViewButton.PerformClick()
        answers.Finish()
        Assert.Equal({"Image must be 16-bit", "Unsupported file format"}, answers.Messages)
    End Sub

    <Fact>
    Public Sub GenerateListsNamesAndOffsetsInEachFormat()
        Dim editor As MainForm2 = ShowEditor()
        OpenFile(editor, Folder, ResourceFile("BMP", ("logo", Logo), ("ok", Ok)))
        Dim texts As New List(Of String)
        ' Reads the text in the first format, then after checking each other radio button, since
        ' checking one rewrites the text.
        Dim answers As New Answerer(Sub(f)
                                        Dim generate As MainForm = DirectCast(f, MainForm)
                                        texts.Add(generate.OutputBox.Text)
                                        generate.FormatBRadio.Checked = True
                                        texts.Add(generate.OutputBox.Text)
                                        generate.FormatPRadio.Checked = True
                                        texts.Add(generate.OutputBox.Text)
                                        f.Close()
                                    End Sub)
        editor.GenerateButton.PerformClick()
        answers.Finish()
        ' Names are padded to the longest, "logo" at 4 characters: ok gets two spaces in the bare
        ' format, plus the separator space or " : " in the others.
        Assert.Equal({"#define logo 0x0000002B" & vbCrLf & "#define ok   0x00000035" & vbCrLf,
                      "logo0000002B" & vbCrLf & "ok  00000035" & vbCrLf,
                      "logo : 0x0000002B;" & vbCrLf & "ok   : 0x00000035;" & vbCrLf}, texts)
    End Sub

    <Fact>
    Public Sub ImportAddsAnEntryAndRejectsAShortFile()
        Dim editor As MainForm2 = ShowEditor()
        OpenFile(editor, Folder, ResourceFile("BMP", ("logo", Logo)))
        ' One record: 7 + 15 + 4 = 26, shown as 0x1A.
        Assert.Equal({"0x0000001A"}, Rows(editor, "colOffset"))
        Dim good As String = Path.Combine(Folder, "ok.bmp")
        File.WriteAllBytes(good, EntryFile("BMP", "ok", Ok))
        Dim truncated As String = Path.Combine(Folder, "short.bmp")
        ' States 5 bytes of data but holds only Ok's 4.
        File.WriteAllBytes(truncated, EntryFile("BMP", "no", Ok, 5))
        Dim answers As New Answerer(FileName(good), FileName(truncated), Press("OK"))
        editor.ImportButton.PerformClick()
        Assert.Equal({"logo", "ok"}, Rows(editor, "colName"))
        ' With a second record the directory grows, so both offsets move: logo to 43, ok after it
        ' at 53.
        Assert.Equal({"0x0000002B", "0x00000035"}, Rows(editor, "colOffset"))
        Assert.Equal(Ok, editor.Entries(1).Data)
        editor.ImportButton.PerformClick()
        answers.Finish()
        ' Single shows that only the short file raised a message; it adds no entry and no row.
        Assert.StartsWith("Open Error:", answers.Messages.Single())
        Assert.Equal(2, editor.Entries.Count)
        Assert.Equal(2, editor.ResourceGrid.Rows.Count)
    End Sub

    <Fact>
    Public Sub ExportWritesTheSelectedEntry()
        Dim editor As MainForm2 = ShowEditor()
        OpenFile(editor, Folder, ResourceFile("BMP", ("logo", Logo), ("ok", Ok)))
        SelectRow(editor, 0)
        Dim exported As String = Path.Combine(Folder, "logo.bmp")
        Dim answers As New Answerer(FileName(exported))
        editor.ExportButton.PerformClick()
        answers.Finish()
        Assert.Equal(EntryFile("BMP", "logo", Logo), File.ReadAllBytes(exported))
    End Sub

    <Fact>
    Public Sub ReplaceTakesDataOfTheSameTypeOnly()
        Dim editor As MainForm2 = ShowEditor()
        OpenFile(editor, Folder, ResourceFile("BMP", ("logo", Logo), ("ok", Ok)))
        SelectRow(editor, 0)
        Dim newData As Byte() = {9, 8, 7, 6, 5, 4}
        Dim other As String = Path.Combine(Folder, "other.bmp")
        File.WriteAllBytes(other, EntryFile("PNG", "x", Ok))
        Dim truncated As String = Path.Combine(Folder, "short.bmp")
        File.WriteAllBytes(truncated, EntryFile("BMP", "x", Ok, 5))
        Dim good As String = Path.Combine(Folder, "new.bmp")
        File.WriteAllBytes(good, EntryFile("BMP", "new", newData))
        ' Each rejected file gets one message box, answered OK, before the next click.
        Dim answers As New Answerer(FileName(other), Press("OK"), FileName(truncated), Press("OK"), FileName(good))
        editor.ReplaceButton.PerformClick()
        editor.ReplaceButton.PerformClick()
        ' A rejected file leaves the entry's offset and length as they were.
        Assert.Equal(Logo, editor.Entries(0).Data)
        Assert.Equal({43UI, 10UI}, {editor.Entries(0).DataOffset, editor.Entries(0).DataLen})
        editor.ReplaceButton.PerformClick()
        answers.Finish()
        Assert.Equal({"File Type Mismatch", "Failed to replace your resource" & vbCrLf & "Check your resource files."}, answers.Messages)
        Assert.Equal(newData, editor.Entries(0).Data)
        ' The new data is 6 bytes, not 10, so ok's offset drops to 43 + 6 = 49, 0x31, while logo's
        ' stays.
        Assert.Equal({"0x0000002B", "0x00000031"}, Rows(editor, "colOffset"))
    End Sub

    <Fact>
    Public Sub DeleteRenumbersRowsAndRecomputesOffsets()
        Dim editor As MainForm2 = ShowEditor()
        ' Three entries, so both rows after the deleted one need renumbering.
        OpenFile(editor, Folder, ResourceFile("BMP", ("logo", Logo), ("ok", Ok), ("end", Ok)))
        SelectRow(editor, 0)
        Dim answers As New Answerer(Press("Yes"))
        editor.DeleteButton.PerformClick()
        answers.Finish()
        Assert.Equal({"Delete Selected Resource?"}, answers.Messages)
        Assert.Equal({"ok", "end"}, Rows(editor, "colName"))
        ' IDs restart from 0 instead of keeping 1 and 2.
        Assert.Equal({"0", "1"}, Rows(editor, "colID"))
        Assert.Equal({"ok", "end"}, editor.Entries.Select(Function(x) x.Name))
        ' 7 + 17 + 18 = 42, then 42 + 4.
        Assert.Equal({"0x0000002A", "0x0000002E"}, Rows(editor, "colOffset"))
    End Sub

    <Fact>
    Public Sub ConvertedPictureImportsAndViews()
        Dim editor As MainForm2 = ShowEditor()
        Dim picture As String = Path.Combine(Folder, "pic.png")
        ' Full red and full green, which the converter cuts down to RGB565 values.
        Using source As New Bitmap(2, 1)
            source.SetPixel(0, 0, Color.FromArgb(255, 0, 0))
            source.SetPixel(1, 0, Color.FromArgb(0, 255, 0))
            source.Save(picture, Imaging.ImageFormat.Png)
        End Using
        Dim converted As String = Path.Combine(Folder, "pic.bmp")
        Dim shown As Bitmap = Nothing
        ' Answers go to windows in the order they open: the converter, its open and save dialogs,
        ' the import dialog, then the preview.
        Dim answers As New Answerer(Sub(f)
                                        Dim converter As ImageConverterForm = DirectCast(f, ImageConverterForm)
                                        converter.OpenImageButton.PerformClick()
                                        converter.ConvertButton.PerformClick()
                                        f.Close()
                                    End Sub, FileName(picture), FileName(converted), FileName(converted),
                                    Sub(f)
                                        shown = New Bitmap(DirectCast(f, ImagePreviewForm).PictureBox1.Image)
                                        f.Close()
                                    End Sub)
        editor.ImageToResButton.PerformClick()
        editor.ImportButton.PerformClick()
        SelectRow(editor, 0)
        editor.ViewButton.PerformClick()
        answers.Finish()
        ' The entry's name is the converted file's name without its extension.
        Assert.Equal("pic", editor.Entries.Single().Name)
        ' 6 header bytes plus 2 bytes for each of the 2 x 1 pixels.
        Assert.Equal(6 + 2 * 2 * 1, editor.Entries(0).Data.Length)
        ' Full red 255 comes back as 248 and full green as 252, the low bits lost in RGB565.
        Assert.Equal(Color.FromArgb(248, 0, 0).ToArgb(), shown.GetPixel(0, 0).ToArgb())
        Assert.Equal(Color.FromArgb(0, 252, 0).ToArgb(), shown.GetPixel(1, 0).ToArgb())
    End Sub
End Class
