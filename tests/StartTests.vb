''' <summary>
''' Each test starts the program from saved settings and checks how it signs in: with a saved
''' account it goes straight to the gallery tree, with no account or a refused password the Options
''' dialog is answered first, and choosing Options from the menu signs in again and reloads the
''' tree. Dialog handlers are registered with d.Answer or d.Message before the step that opens the
''' dialog, and d.Done is asserted after that step. The last test covers the Help menu, catching the
''' user guide's path with a fake xdg-open put first on PATH.
''' </summary>
<Collection("Program")>
Public Class StartTests

    <Fact>
    Public Sub SignsInWithTheSavedAccountAndShowsTheGalleryTree()
        SignedInSettings()
        Using f As ZFolio = StartProgram()
            Assert.Equal("Main Gallery", f.tvGallery.Nodes(0).Text)
            Assert.True(f.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub WithoutASavedAccountTheOptionsDialogComesFirst()
        ResetSettings()
        Using d As New Dialogs
            d.Answer("Options", Sub(o)
                                    Dim op As Options = o
                                    op.tbzUsername.Text = ServiceFixture.LoginName
                                    op.tbzPassword.Text = ServiceFixture.Password
                                    op.OK_Button.PerformClick()
                                End Sub)
            Using f As ZFolio = StartProgram()
                Assert.True(d.Done)
                Assert.Equal("Main Gallery", f.tvGallery.Nodes(0).Text)
            End Using
        End Using
        Assert.Equal(ServiceFixture.LoginName, ReadFromRegistry("Username"))
    End Sub

    <Fact>
    Public Sub ARefusedSignInIsReportedAndTheOptionsDialogLetsItBeCorrected()
        ' Only the password is wrong, and the dialog must show it as it was saved so that it can
        ' be corrected.
        SignedInSettings("Password", Text.Encoding.UTF8.GetBytes("wrong"))
        Using d As New Dialogs
            d.Message(DialogResult.OK)
            d.Answer("Options", Sub(o)
                                    Dim op As Options = o
                                    Assert.Equal("wrong", op.tbzPassword.Text)
                                    op.tbzPassword.Text = ServiceFixture.Password
                                    op.OK_Button.PerformClick()
                                End Sub)
            Using f As ZFolio = StartProgram()
                Assert.True(d.Done)
                Assert.Contains("Check your Login details", d.Messages(0))
                Assert.Equal("Main Gallery", f.tvGallery.Nodes(0).Text)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub OptionsFromTheMenuSignsInAgainAndReloadsTheTree()
        SignedInSettings()
        Using f As ZFolio = StartProgram(), d As New Dialogs
            ' Clearing the tree first shows that the reload after OK comes from the menu command,
            ' not from the first start.
            f.tvGallery.Nodes.Clear()
            d.Answer("Options", Sub(o) DirectCast(o, Options).OK_Button.PerformClick())
            f.OptionsToolStripMenuItem.PerformClick()
            Assert.True(d.Done)
            Assert.Equal("Main Gallery", f.tvGallery.Nodes(0).Text)
        End Using
    End Sub

    <Fact>
    Public Sub HelpMenuOpensAboutAndHandsTheUserGuideToTheDesktopOpener()
        SignedInSettings()
        Dim bin As String = IO.Path.Combine(IO.Path.GetTempPath(), "zfolio-opener")
        IO.Directory.CreateDirectory(bin)
        Dim opened As String = IO.Path.Combine(bin, "opened")
        ' A file left by an earlier run would satisfy the wait below at once; File.Delete does
        ' nothing when the file is absent.
        IO.File.Delete(opened)
        ' The script writes its first argument, the path it was asked to open, into that file;
        ' being first on PATH, it is found before any other xdg-open.
        IO.File.WriteAllText(IO.Path.Combine(bin, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" > """ & opened & """" & vbLf)
        Process.Start("chmod", "+x " & IO.Path.Combine(bin, "xdg-open")).WaitForExit()
        Dim path As String = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", bin & ":" & path)
        Try
            Using f As ZFolio = StartProgram(), d As New Dialogs
                d.Answer("About", Sub(a) DirectCast(a, About).OK_Button.PerformClick())
                f.AboutToolStripMenuItem.PerformClick()
                Assert.True(d.Done)

                f.UserGuideToolStripMenuItem.PerformClick()
                ' Waits for non-empty text, since the shell's redirect creates the file before
                ' echo writes to it.
                Pump(Function() IO.File.Exists(opened) AndAlso IO.File.ReadAllText(opened) <> "")
                Dim guide As String = IO.File.ReadAllText(opened).Trim()
                Assert.Equal(IO.Path.Combine(Application.StartupPath, "UserGuide.htm"), guide)
                ' The guide ships beside ZFolio.exe, which is the start-up folder when it runs itself.
                Assert.True(IO.File.Exists(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "UserGuide.htm")))
            End Using
        Finally
            ' PATH is process-wide, so it is restored even when an assertion fails.
            Environment.SetEnvironmentVariable("PATH", path)
        End Try
    End Sub
End Class
