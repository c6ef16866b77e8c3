''' <summary>
''' The start, Help, About and Exit. What the program hands to the desktop goes to xdg-open under
''' Mono; a recording xdg-open, put first on PATH once, writes its arguments to Record.
''' </summary>
Public Class AppTests
    ''' <summary>
    ''' Shared, so the recording opener is written and put on PATH once for the whole class, before
    ''' any test first reads Record.
    ''' </summary>
    Private Shared ReadOnly Record As String = RecordOpener()

    Private Shared Function RecordOpener() As String
        Dim folder As String = TempFolder()
        Dim script As String = Path.Combine(folder, "xdg-open")
        ' The script writes to a temporary file and then renames it, so Record only appears once
        ' the arguments are fully written and Opened never reads half a line.
        File.WriteAllText(script, "#!/bin/sh" & vbLf & "echo ""$@"" > """ & folder & "/opened.tmp"" && mv """ & folder & "/opened.tmp"" """ & folder & "/opened.txt""" & vbLf)
        ' The script must be executable before anything is handed to the opener, hence waiting for
        ' chmod to end.
        Process.Start("chmod", "+x """ & script & """").WaitForExit()
        ' The folder goes first so that a lookup of xdg-open on PATH finds this script before the
        ' system's; the change holds for this process and what it starts.
        Environment.SetEnvironmentVariable("PATH", folder & ":" & Environment.GetEnvironmentVariable("PATH"))
        Return Path.Combine(folder, "opened.txt")
    End Function

    ''' <summary>What the recording xdg-open was handed, waiting up to 5 seconds for it to run.</summary>
    Private Shared Function Opened() As String
        ' 100 tries 50 ms apart make the 5-second wait; Nothing comes back if the opener never
        ' ran, which then fails the comparing assert.
        For i As Integer = 1 To 100
            If File.Exists(Record) Then Return File.ReadAllText(Record).Trim()
            Threading.Thread.Sleep(50)
        Next
        Return Nothing
    End Function

    Private Shared Sub Raise(target As Object, method As String, ParamArray args() As Object)
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, args)
    End Sub

    Private Shared Function IconBytes(icon As Icon) As Byte()
        Using stream As New MemoryStream()
            icon.Save(stream)
            Return stream.ToArray()
        End Using
    End Function

    <Fact>
    Public Sub StartOpensTheDefaultMainForm2WithItsIcon()
        CodeViewer.My.Forms.MainForm2 = Nothing
        Dim app As New CodeViewer.My.MyApplication()
        Raise(app, "OnCreateMainForm")
        Dim main As Form = app.GetType().GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(app)
        Assert.Same(CodeViewer.My.Forms.MainForm2, main)
        main.Show()
        Assert.Equal(IconBytes(AppResources.AppIcon), IconBytes(main.Icon))
        main.Close()
    End Sub

    <Fact>
    Public Sub HelpHandsHelpChmToTheOpener()
        ' Removing the last record first makes Opened wait for this click instead of reading an
        ' earlier test's.
        File.Delete(Record)
        ShowEditor().HelpButton.PerformClick()
        Assert.Equal("Help.chm", Opened())
        Assert.True(File.Exists("Help.chm"))
    End Sub

    <Fact>
    Public Sub AboutClosesOnEscapeOrAClickAndItsLinkStartsAMail()
        File.Delete(Record)
        Dim editor As MainForm2 = ShowEditor()
        ' The two answers meet the two About windows in order: the button's one follows its link
        ' and closes on Escape, the menu's one closes on a click on its title.
        Dim answers As New Answerer(Sub(f)
                                        Dim about As AboutDialog = DirectCast(f, AboutDialog)
                                        Raise(about.WebsiteLink, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(about.WebsiteLink.Links(0)))
                                        Raise(about, "OnKeyDown", New KeyEventArgs(Keys.Escape))
                                    End Sub,
                                    Sub(f) Raise(DirectCast(f, AboutDialog).TitleLabel, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)))
        editor.AboutButton.PerformClick()
        editor.AboutMenuItem.PerformClick()
        answers.Finish()
        ' Only the first dialog clicks its link, so this one value is all the opener receives.
        Assert.Equal("mailto:author@mail.example", Opened())
    End Sub

    <Fact>
    Public Sub ExitClosesTheMainWindow()
        Dim editor As MainForm2 = ShowEditor()
        editor.ExitMenuItem.PerformClick()
        ' Close on a shown, non-modal form disposes it, so IsDisposed proves the window really
        ' closed.
        Assert.True(editor.IsDisposed)
    End Sub
End Class
