''' <summary>
''' Checks the About, Help, website and unlock-code menu items by watching which windows open, what
''' message boxes say and what runs outside the program.
''' </summary>
Public Class MenuTests
    <Fact>
    Public Sub AboutShowsTheAboutBoxWithoutASecondMainWindow()
        Dim f As Form1 = StartMain()
        ' With about reset to False, three seconds of message pumping give the box's timer room to
        ' open a main window, and the Form1 count must not change.
        GlobalVar.about = False
        Dim windows As Integer = Application.OpenForms.OfType(Of Form1).Count
        f.mnuAbout.PerformClick()
        Dim box As Form7 = Application.OpenForms.OfType(Of Form7).Last
        Assert.True(box.Visible)
        Dim t = Now.AddSeconds(3)
        Do While Now < t : Application.DoEvents() : Loop
        Assert.Equal(windows, Application.OpenForms.OfType(Of Form1).Count)
        Click(box)
        Assert.False(box.Visible)
    End Sub

    <Fact>
    Public Sub HelpTellsHowToUseTheMainWindow()
        Dim f As Form1 = StartMain()
        ' No handler is passed, so Answering records the help message and closes it.
        Dim seen = Answering(Sub() f.mnuHelp.PerformClick())
        Assert.Contains("Generate", seen.Single)
        Assert.Contains("Abr. Wheels", seen.Single)
    End Sub

    <Fact>
    Public Sub WebsiteOpensTheConfiguredAddress()
        Dim bin As String = Path.Combine(Path.GetTempPath(), "browser-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(bin)
        Dim opened As String = Path.Combine(bin, "opened.txt")
        ' A script named xdg-open, placed first on PATH, writes the address it gets to opened.txt
        ' instead of opening a browser.
        File.WriteAllText(Path.Combine(bin, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" > '" & opened & "'" & vbLf)
        Process.Start("chmod", "+x " & Path.Combine(bin, "xdg-open")).WaitForExit()
        Dim path0 As String = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", bin & ":" & path0)
        Try
            Dim f As Form1 = StartMain()
            f.mnuwebsite.PerformClick()
            Dim t = Now.AddSeconds(10)
            ' The launcher runs as its own process, so its output is polled for up to ten seconds.
            Do While Not File.Exists(opened) And Now < t : Threading.Thread.Sleep(100) : Loop
            Assert.Equal("http://localhost/", File.ReadAllText(opened).Trim)
        Finally
            Environment.SetEnvironmentVariable("PATH", path0)
        End Try
    End Sub

    <Fact>
    Public Sub AWrongUnlockCodeIsRefusedAndTheProgramStaysUnregistered()
        Dim f As Form1 = StartMain()
        ' Types a wrong code and presses Submit; the refusal box after it is closed by Answering's
        ' default.
        Dim seen = Answering(Sub() f.UnlockCode.PerformClick(),
                             Sub(d)
                                 Member(Of TextBox)(d, "TextBox1").Text = "not a code"
                                 Press(d, "Submit")
                             End Sub)
        Assert.Equal({"Sorry that's not the right unlock code"}, seen)
        Assert.True(f.UnlockCode.Visible)
        Assert.False(f.OpenLottery4Analysis.Enabled)
        Assert.False(f.cmdWheels.Enabled)
        Assert.Equal("", File.ReadAllText(Base & "Data/est.run"))
    End Sub
End Class
