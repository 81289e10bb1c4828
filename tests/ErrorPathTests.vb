''' <summary>The refusals, answers and failures that the jobs rest on.</summary>
Public Class ErrorPathTests
    Inherits GuiTest

    <Fact>
    Public Sub VehicleDialogRefusesUnknownNamesCancelKeepsTheBoxAndEachOpeningStartsEmpty()
        Run(Sub()
                Start()
                Dim m = Forms.main
                ' Banana draws msgbt4; Admiral is accepted, Yes to msgbt3 reopens the dialog, and
                ' Cancel there ends the round.
                Answer(Sub() m.Button1.PerformClick(),
                       Choose("Banana"), Says(m.msgbt4), Choose("Admiral"), Says(m.msgbt3, "Yes"), Press("Cancel"))
                ' Cancel drops even the accepted Admiral, so the box keeps its loaded default.
                Assert.Equal("majestic, tahoma", m.TextBox1.Text)
                ' A fresh opening yields "alpha" alone, not "admiral, alpha", so nothing survives
                ' the cancelled round.
                Answer(Sub() m.Button1.PerformClick(), Choose("Alpha"), Says(m.msgbt3, "No"))
                Assert.Equal("alpha", m.TextBox1.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub CancelAtFirstStartQuitsWithoutSavePrompt()
        Run(Sub()
                Dim m = Forms.main
                ' Without Start there is no settings.ini, so showing main opens a modal window at
                ' once; Cancel there must hide main.
                Answer(Sub() m.Show(), Press("Cancel"))
                Assert.False(m.Visible)
            End Sub)
        ' Checked after Run: the cancelled first start wrote no settings.
        Assert.False(File.Exists("settings.ini"))
    End Sub

    <Fact>
    Public Sub CancelInBrowseSaAfterAWrongFolderKeepsTheOldPath()
        Run(Sub()
                Start()
                ' Work lacks data\cargrp.dat, so it draws msgbt5; cancelling the next dialog must
                ' keep the folder from settings.ini.
                Answer(Sub() Forms.main.SATallózásaToolStripMenuItem.PerformClick(), Pick(Work), Says(Forms.main.msgbt5), Press("Cancel"))
                Alter("majestic, tahoma", "bmx")
                ' Seeing the change made by Alter proves the old path is still the one read.
                Forms.main.OlvasásToolStripMenuItem.PerformClick()
                Assert.Equal("bmx", Forms.main.TextBox1.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub SaveThatCannotWriteSaysSoAndLeavesTheFile()
        Dim before = File.ReadAllText(Cargrp)
        Run(Sub()
                Start()
                Forms.main.TextBox1.Text = "bmx"
                ' Root writes past read-only bits, and Mono empties a file that another handle holds.
                Chattr("+i")
                ' Finally clears the flag even when Answer fails, so Dispose can still delete the
                ' folder.
                Try
                    Answer(Sub() Forms.main.MentésToolStripMenuItem.PerformClick(), Says(Forms.main.msgbt2))
                Finally
                    Chattr("-i")
                End Try
            End Sub)
        Assert.Equal(before, File.ReadAllText(Cargrp))
    End Sub

    ''' <summary>
    ''' Any non-zero exit of chattr fails the test.
    ''' </summary>
    Private Sub Chattr(flag As String)
        Using p = Diagnostics.Process.Start("chattr", flag + " " + Cargrp)
            p.WaitForExit()
            Assert.Equal(0, p.ExitCode)
        End Using
    End Sub

    <Fact>
    Public Sub NoToDefaultsAndNoOrCancelAtClosingLeaveBoxesAndFile()
        Dim before = File.ReadAllText(Cargrp)
        Run(Sub()
                Start()
                Dim m = Forms.main
                m.TextBox1.Text = "bmx"
                Answer(Sub() m.MindentAlapraToolStripMenuItem.PerformClick(), Says(m.msgbt6, "No"))
                Assert.Equal("bmx", m.TextBox1.Text)
                ' Cancel at msgbt7 keeps the window open; No then closes it without saving.
                Answer(Sub() m.Close(), Says(m.msgbt7, "Cancel"))
                Assert.True(m.Visible)
                Answer(Sub() m.Close(), Says(m.msgbt7, "No"))
                Assert.False(m.Visible)
            End Sub)
        ' The file matches its copy from before Run, so neither No saved anything.
        Assert.Equal(before, File.ReadAllText(Cargrp))
    End Sub

    <Fact>
    Public Sub ReadMeWithItsFileMissingSaysWhichFile()
        ' With it gone from Work, the current directory, readme_Load falls back to main.msgbt8,
        ' whose Hungarian text names the file.
        File.Delete("readme_hun.txt")
        Run(Sub()
                Start("magyar")
                Answer(Sub() Forms.main.RídmíToolStripMenuItem.PerformClick(),
                       Sub(f)
                           Assert.Equal("A következő fájl nem található: readme_hun.txt", Forms.readme.TextBox1.Text)
                           Forms.readme.Button1.PerformClick()
                       End Sub)
            End Sub)
    End Sub
End Class
