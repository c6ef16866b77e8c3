''' <summary>
''' Lists the entries held by MainForm2 in OutputBox, one line each, in the format picked by three
''' radio buttons. Any change to one of those buttons rebuilds the whole text.
''' </summary>
Public Class MainForm

    Private Sub updateText()
        Dim entries As List(Of CodeEntry) = My.Forms.MainForm2.Entries
        ' Names are padded to the longest name so the offsets line up in one column.
        Dim maxLen As Integer = 0
        For Each i As CodeEntry In entries
            If i.Name.Length > maxLen Then maxLen = i.Name.Length
        Next

        ' If no radio is checked, the format stays empty and every line is only a newline.
        Dim lineFormat As String = ""
        If FormatCRadio.Checked Then
            lineFormat = "#define {0} 0x{1}"
        ElseIf FormatBRadio.Checked Then
            lineFormat = "{0}{1}"
        ElseIf FormatPRadio.Checked Then
            lineFormat = "{0} : 0x{1};"
        End If

        OutputBox.Clear()
        For Each ec As CodeEntry In entries
            ' The offset is written in uppercase hex, zero-padded to eight digits, so 4096 becomes
            ' 00001000.
            OutputBox.AppendText(String.Format(lineFormat, ec.Name.PadRight(maxLen, " "c), Convert.ToString(ec.DataOffset, 16).ToUpper().PadLeft(8, "0"c)) & vbNewLine)
        Next
    End Sub

    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Icon = AppResources.AppIcon
    End Sub

    Private Sub FormatRadio_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles FormatPRadio.CheckedChanged, FormatBRadio.CheckedChanged, FormatCRadio.CheckedChanged
        updateText()
    End Sub
End Class
