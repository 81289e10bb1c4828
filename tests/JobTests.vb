''' <summary>One test for each of the program's jobs, through its own forms and menus.</summary>
Public Class JobTests
    Inherits GuiTest

    ''' <summary>
    ''' One entry per box, TextBox1 to TextBox8 in the order Boxes returns them; the untouched game
    ''' file loads to these.
    ''' </summary>
    Private ReadOnly Defaults As String() = {"majestic, tahoma", "greenwoo, savanna, voodoo", "oceanic, tornado, hermes", "sabre, stallion, blade", "buccanee, manana, tampa", "sentinel, admiral, feltzer", "sultan, stratum, elegy", "hermes, broadway, glendale"}

    <Fact>
    Public Sub FirstStartAsksForTheGameFolderUntilItHoldsTheFile()
        Run(Sub()
                ' With no settings.ini the program asks for a folder: Work lacks data\cargrp.dat
                ' and is refused, then Game ends the asking.
                Answer(Sub() Forms.main.Show(),
                       Pick(Work), Says("Nem jó mappát adtál meg!" + vbCrLf + vbCrLf + "I said that select the SA's folder man!"),
                       Pick(Game))
                ' The path is joined with backslashes, and the language is english when none was
                ' chosen.
                Assert.Equal({Game + "\data\cargrp.dat", "english"}, File.ReadAllLines("settings.ini"))
                Assert.Equal(Defaults, Boxes())
                Assert.Equal("Set", Forms.main.Button1.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub StartWithSettingsLoadsTheGangLinesInTheSavedLanguage()
        Dim lines = File.ReadAllLines(Cargrp)
        ' Index 25 is the first gang line; extra spaces, tabs and a comment are put in to see what
        ' loading keeps.
        lines(25) = "majestic,  tahoma" + vbTab + vbTab + "  # Gang 1 (BALLAS - BLACK)"
        File.WriteAllLines(Cargrp, lines)
        Run(Sub()
                Start("magyar")
                ' Loading keeps only "majestic,tahoma": the inner spaces go along with the tabs
                ' and the comment.
                Assert.Equal({"majestic,tahoma"}.Concat(Defaults.Skip(1)), Boxes())
                Assert.Equal("Beállít", Forms.main.Button1.Text)
                Assert.Equal("Opciók", Forms.main.OpciókToolStripMenuItem.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub SetPutsTheChosenModelNamesIntoThatGangsBox()
        Run(Sub()
                Start()
                Dim another = Forms.main.msgbt3
                ' Button3 is the third gang's: Go Kart gives kart, Yes to msgbt3 asks again, and
                ' Berkley's RC van adds topfun after a comma and a space.
                Answer(Sub() Forms.main.Button3.PerformClick(),
                       Choose("Go Kart"), Says(another, "Yes"), Choose("Berkley's RC van"), Says(another, "No"))
                Assert.Equal(Defaults.Take(2).Concat({"kart, topfun"}).Concat(Defaults.Skip(3)), Boxes())
            End Sub)
    End Sub

    <Fact>
    Public Sub BrowseSaUsesTheNewFolderForLaterLoads()
        Dim other = Path.Combine(Work, "other")
        Directory.CreateDirectory(Path.Combine(other, "data"))
        ' The other folder's first gang line reads bmx, so loads from it stand out.
        File.WriteAllText(Path.Combine(other, "data", "cargrp.dat"), File.ReadAllText(Cargrp).Replace("majestic, tahoma", "bmx"))
        Run(Sub()
                Start()
                ' Work is refused with msgbt5; the reopened dialog then accepts the other folder.
                Answer(Sub() Forms.main.SATallózásaToolStripMenuItem.PerformClick(),
                       Pick(Work), Says(Forms.main.msgbt5), Pick(other))
                Forms.main.OlvasásToolStripMenuItem.PerformClick()
                Assert.Equal("bmx", Forms.main.TextBox1.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub LoadBackReadsTheFileAgain()
        Run(Sub()
                Start()
                ' Reloading must overwrite the unsaved second box, while Alter puts tug in the
                ' seventh gang's line.
                Forms.main.TextBox2.Text = "bmx"
                Alter("sultan, stratum, elegy", "tug")
                Forms.main.OlvasásToolStripMenuItem.PerformClick()
                Assert.Equal(Defaults.Take(6).Concat({"tug"}).Concat(Defaults.Skip(7)), Boxes())
            End Sub)
    End Sub

    <Fact>
    Public Sub SaveWritesHeaderGangLinesAndTail()
        Dim original = File.ReadAllLines(Cargrp)
        Run(Sub()
                Start()
                Forms.main.TextBox2.Text = "bmx, tug"
                Answer(Sub() Forms.main.MentésToolStripMenuItem.PerformClick(), Says(Forms.main.msgbt1))
                Dim gangs = original.Skip(25).Take(8).ToArray()
                ' A saved gang line is the box text, five tabs and the comment the file held for
                ' that gang.
                gangs(1) = "bmx, tug" + New String(CChar(vbTab), 5) + "# Gang 2 (FAMILIES - PLAYER - BLACK)"
                ' The 25 header lines and all lines from index 33 on must come back unchanged.
                Assert.Equal(original.Take(25).Concat(gangs).Concat(original.Skip(33)), File.ReadAllLines(Cargrp))
                Dim saved = Boxes()
                ' Emptying a box and reloading must restore exactly what was saved.
                Forms.main.TextBox2.Text = ""
                Forms.main.OlvasásToolStripMenuItem.PerformClick()
                Assert.Equal(saved, Boxes())
            End Sub)
    End Sub

    <Fact>
    Public Sub GangcarsBackToDefaultFillsTheBoxesButNotTheFile()
        Alter("majestic, tahoma", "bmx")
        Dim before = File.ReadAllText(Cargrp)
        Run(Sub()
                Start()
                ' Yes refills every box with the defaults while the file still reads bmx.
                Answer(Sub() Forms.main.MindentAlapraToolStripMenuItem.PerformClick(), Says(Forms.main.msgbt6, "Yes"))
                Assert.Equal(Defaults, Boxes())
            End Sub)
        Assert.Equal(before, File.ReadAllText(Cargrp))
    End Sub

    ''' <summary>Yes ends in Application.Restart, which would start a second test host: it is tried by running the program.</summary>
    <Fact>
    Public Sub RestoreOriginalFileAsksFirstAndNoKeepsTheFile()
        Alter("majestic, tahoma", "bmx")
        Dim before = File.ReadAllText(Cargrp)
        Run(Sub()
                Start()
                ' Restoring the original file asks the same msgbt6 question; No must leave the
                ' altered file in place.
                Answer(Sub() Forms.main.EredetiFájlToolStripMenuItem.PerformClick(), Says(Forms.main.msgbt6, "No"))
            End Sub)
        Assert.Equal(before, File.ReadAllText(Cargrp))
    End Sub

    <Fact>
    Public Sub ExitAsksToSaveAndYesSaves()
        Run(Sub()
                Start()
                Forms.main.TextBox8.Text = "bmx"
                ' Exit asks msgbt7 about unsaved boxes; Yes saves, shows msgbt1, then hides the
                ' window.
                Answer(Sub() Forms.main.KilépésToolStripMenuItem.PerformClick(), Says(Forms.main.msgbt7, "Yes"), Says(Forms.main.msgbt1))
                Assert.False(Forms.main.Visible)
            End Sub)
        ' Index 32 is the eighth gang line, now led by bmx and a tab.
        Assert.StartsWith("bmx" + vbTab, File.ReadAllLines(Cargrp)(32))
    End Sub

    <Fact>
    Public Sub LanguagesRelabelEveryWindowAndRewriteSettings()
        Run(Sub()
                Start()
                Dim m = Forms.main
                ' Finds the single language item with this shown text; none or several fail the
                ' test.
                Dim item = Function(shown As String) m.NyelvekToolStripMenuItem.DropDownItems.Cast(Of ToolStripItem)().Single(Function(i) i.Text = shown)
                item("Magyar").PerformClick()
                ' Default forms never shown are read too, so the language must reach their titles
                ' as well.
                Assert.Equal({"Beállít", "Válassz egy autót", "A progiról", "Rídmí"}, {m.Button8.Text, Forms.gcarsel.Text, Forms.about.Text, Forms.readme.Text})
                ' The path line stays and only the language line is rewritten.
                Assert.Equal({Game + "\data\cargrp.dat", "magyar"}, File.ReadAllLines("settings.ini"))
                item("English").PerformClick()
                Assert.Equal({"Set", "Select a vehicle", "About the program", "Read me"}, {m.Button8.Text, Forms.gcarsel.Text, Forms.about.Text, Forms.readme.Text})
                Assert.Equal({Game + "\data\cargrp.dat", "english"}, File.ReadAllLines("settings.ini"))
            End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsItsTextsAndItsButtonClosesIt()
        Run(Sub()
                Start()
                Answer(Sub() Forms.main.AProgirólToolStripMenuItem.PerformClick(),
                       Sub(f)
                           ' The modal window must be the about default instance itself.
                           Assert.Same(Forms.about, f)
                           Assert.Equal("With this program you can change any gang's gangcar.", Forms.about.TextBoxDescription.Text)
                           Forms.about.OKButton.PerformClick()
                       End Sub)
                ' Its OK button closed about, leaving it hidden.
                Assert.False(Forms.about.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub ReadMeShowsTheFileOfTheLanguage()
        Run(Sub()
                Start()
                Answer(Sub() Forms.main.RídmíToolStripMenuItem.PerformClick(), Shows("readme_eng.txt"))
                ' Switching to Magyar by the menu makes the next opening show readme_hun.txt.
                Forms.main.MagyarToolStripMenuItem.PerformClick()
                Answer(Sub() Forms.main.RídmíToolStripMenuItem.PerformClick(), Shows("readme_hun.txt"))
                Assert.False(Forms.readme.Visible)
            End Sub)
    End Sub

    ''' <summary>Checks that the Read me dialog shows this file, then clicks its button.</summary>
    Private Function Shows(name As String) As Action(Of Form)
        Return Sub(f)
                   Assert.Same(Forms.readme, f)
                   ' Compared with the file in Work, the current directory, where readme_Load
                   ' looks by bare name.
                   Assert.Equal(File.ReadAllText(name), Forms.readme.TextBox1.Text)
                   Forms.readme.Button1.PerformClick()
               End Sub
    End Function
End Class
