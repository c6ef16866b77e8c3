<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Answers the modal windows that a handler opens, one answer each in the order they appear. Its
''' Timer, started before the click, finds them in Application.OpenForms; an answer runs after the
''' tick, so the Timer goes on ticking in any dialog that the answer opens. Message box texts are
''' kept in Messages. An answer that throws, and a window still open 5 seconds after it came
''' (then closed), go to Failures, so that a broken job fails instead of hanging.
''' </summary>
Friend Class Answerer
    Private ReadOnly Pending As Queue(Of Action(Of Form))
    Private ReadOnly Ages As New Dictionary(Of Form, Integer)
    Public ReadOnly Messages As New List(Of String)
    Public ReadOnly Failures As New List(Of String)
    Private WithEvents Ticker As New Timer With {.Interval = 100}

    Public Sub New(ParamArray answers() As Action(Of Form))
        Pending = New Queue(Of Action(Of Form))(answers)
        Ticker.Start()
    End Sub

    Private Sub Ticker_Tick(sender As Object, e As EventArgs) Handles Ticker.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToArray()
            If Not Ages.ContainsKey(f) Then
                Ages(f) = 0
                ' A window closed and shown again counts as a new one.
                AddHandler f.FormClosed, Sub() Ages.Remove(f)
                Dim text As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                If text IsNot Nothing Then Messages.Add(CStr(text.GetValue(f)))
                If Pending.Count > 0 Then
                    Dim answer As Action(Of Form) = Pending.Dequeue()
                    f.BeginInvoke(New Action(Sub()
                                                 Try
                                                     answer(f)
                                                 Catch ex As Exception
                                                     Failures.Add(ex.ToString())
                                                 End Try
                                             End Sub))
                End If
            Else
                Ages(f) += 1
                If Ages(f) >= 50 Then
                    Failures.Add("left open: " & f.Text)
                    f.Close()
                End If
            End If
        Next
    End Sub

    ''' <summary>Stops the timer; every answer must have been used, and used without a failure.</summary>
    Public Sub Finish()
        Ticker.Stop()
        Assert.Empty(Failures)
        Assert.Empty(Pending)
    End Sub
End Class

Friend Module Harness
    ''' <summary>Types the path into a file dialog's "File name" box and presses Open or Save.</summary>
    Function FileName(path As String) As Action(Of Form)
        Return Sub(f)
                   f.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                   f.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick()
               End Sub
    End Function

    ''' <summary>Presses a message box's button.</summary>
    Function Press(text As String) As Action(Of Form)
        Return Sub(f) f.Controls.OfType(Of Button)().First(Function(b) b.Text = text).PerformClick()
    End Function

    ''' <summary>A new folder for one test's files.</summary>
    Function TempFolder() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    ''' <summary>A fresh default MainForm2, shown as the program shows it.</summary>
    Function ShowEditor() As MainForm2
        CodeViewer.My.Forms.MainForm2 = Nothing
        Dim editor As MainForm2 = CodeViewer.My.Forms.MainForm2
        editor.Show()
        Return editor
    End Function

    ''' <summary>Entry data as View reads it: 0, 16 bits per pixel, height, width, the pixels.</summary>
    Function ImageData(width As UShort, height As UShort, ParamArray pixels() As UShort) As Byte()
        Dim bytes As New List(Of Byte) From {0, 16}
        bytes.AddRange(BitConverter.GetBytes(height))
        bytes.AddRange(BitConverter.GetBytes(width))
        For Each p As UShort In pixels
            bytes.AddRange(BitConverter.GetBytes(p))
        Next
        Return bytes.ToArray()
    End Function

    ''' <summary>A resource file as Save writes it: header, one record an entry, then the data.</summary>
    Function ResourceFile(ext As String, ParamArray entries() As (Name As String, Data As Byte())) As Byte()
        Dim bytes As New List(Of Byte)(Text.Encoding.ASCII.GetBytes("VRF")) From {1, 0, 0, 0}
        Dim offset As Integer = 7 + entries.Sum(Function(x) 15 + x.Name.Length)
        For i As Integer = 0 To entries.Length - 1
            bytes.Add(CByte(15 + entries(i).Name.Length))
            bytes.Add(If(i = entries.Length - 1, CByte(&H80), CByte(0)))
            bytes.AddRange(BitConverter.GetBytes(offset))
            bytes.AddRange(BitConverter.GetBytes(entries(i).Data.Length))
            bytes.Add(CByte(entries(i).Name.Length))
            bytes.AddRange(Text.Encoding.ASCII.GetBytes(entries(i).Name))
            bytes.Add(3)
            bytes.AddRange(Text.Encoding.ASCII.GetBytes(ext))
            offset += entries(i).Data.Length
        Next
        For Each x In entries
            bytes.AddRange(x.Data)
        Next
        Return bytes.ToArray()
    End Function

    ''' <summary>A single-entry file as Export writes it; length gives a stated data length.</summary>
    Function EntryFile(ext As String, name As String, data As Byte(), Optional length As Integer = -1) As Byte()
        Dim bytes As New List(Of Byte)(Text.Encoding.ASCII.GetBytes(ext))
        bytes.AddRange(BitConverter.GetBytes(If(length < 0, data.Length, length)))
        bytes.AddRange(BitConverter.GetBytes(12 + name.Length))
        bytes.Add(CByte(name.Length))
        bytes.AddRange(Text.Encoding.ASCII.GetBytes(name))
        bytes.AddRange(data)
        Return bytes.ToArray()
    End Function

    ''' <summary>
    ''' Writes bytes to a new file in folder and opens it through the editor's Open button; more
    ''' answers the windows that follow the file dialog.
    ''' </summary>
    Function OpenFile(editor As MainForm2, folder As String, bytes As Byte(), ParamArray more() As Action(Of Form)) As Answerer
        Dim file As String = Path.Combine(folder, Path.GetRandomFileName() & ".vtftres")
        IO.File.WriteAllBytes(file, bytes)
        Dim answers As New Answerer({FileName(file)}.Concat(more).ToArray())
        editor.OpenButton.PerformClick()
        answers.Finish()
        Return answers
    End Function
End Module
