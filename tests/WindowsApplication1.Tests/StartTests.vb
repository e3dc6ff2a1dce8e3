''' <summary>
''' Checks start-up and shut-down: the splash Form7 opens an unregistered Form1 with its 6/49
''' defaults and every declared menu item reachable, and both Exit and closing the main window
''' dispose every open form.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub SplashOpensTheMainWindowUnregistered()
        Prepare()
        GlobalVar.about = False
        Dim splash As New Form7
        splash.Show()
        Dim deadline As Date = Now.AddSeconds(10)
        ' Pumps messages until the splash's timer sets about to True or ten seconds pass.
        Do While GlobalVar.about = False And Now < deadline
            Application.DoEvents()
        Loop
        Dim f As Form1 = Application.OpenForms.OfType(Of Form1).Last
        ' Exactly 49 of the 79 number check boxes show, matching ComboBox2's 49.
        Assert.Equal(49, Enumerable.Range(1, 79).Count(Function(i) Member(Of CheckBox)(f, "CheckBox" & i).Visible))
        Assert.Equal("6", f.ComboBox1.Text)
        Assert.Equal("49", f.ComboBox2.Text)
        Assert.Equal("0 selected 6 more to make a combination", f.LblStatus.Text)
        Assert.True(f.UnlockCode.Visible)
        Assert.False(f.cmdWheels.Enabled)
        Assert.Equal("zxc Lotto", f.Text)
        Dim reachable As New List(Of MenuItem)
        Dim walk As Action(Of Menu) = Sub(m)
                                          For Each item As MenuItem In m.MenuItems
                                              reachable.Add(item)
                                              walk(item)
                                          Next
                                      End Sub
        walk(f.Menu)
        ' Every MenuItem property found by reflection, mnuDelete excepted, must turn up in the
        ' recursive walk of the main menu.
        Dim declared = f.GetType().GetProperties(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public) _
            .Where(Function(p) p.PropertyType Is GetType(MenuItem)).Select(Function(p) CType(p.GetValue(f), MenuItem)) _
            .Where(Function(m) m IsNot f.mnuDelete)
        Assert.Empty(declared.Except(reachable))
        f.Close()
        splash.Close()
    End Sub
End Class

Public Class ExitTests
    <Fact>
    Public Sub ExitAndClosingTheMainWindowCloseEveryWindow()
        For Each close As Action(Of Form1) In {Sub(f As Form1) f.mnuExit.PerformClick(), Sub(f As Form1) f.Close()}
            Dim f As Form1 = StartMain()
            ' The splash is shown and then hidden, so a hidden Form7 is still open when the main
            ' window closes.
            GlobalVar.about = True
            Dim splash As New Form7
            splash.Show()
            splash.Hide()
            close(f)
            ' Lets the pending close messages run before disposal is checked.
            Application.DoEvents()
            Assert.True(f.IsDisposed)
            Assert.True(splash.IsDisposed)
            Assert.Empty(Application.OpenForms.Cast(Of Form))
        Next
    End Sub
End Class
