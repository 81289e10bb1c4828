''' <summary>
''' Edits the eight gang-car lines of a cargrp.dat file. On load, the form either asks for a folder
''' until one containing data\cargrp.dat is chosen and records it in settings.ini, or reads the path
''' and language back from settings.ini. It then runs lansel to apply the interface texts and bload
''' to split the file into three parts: a 25-line head kept in eleje, eight gang lines edited in
''' TextBox1–TextBox8 with their trailing comments removed, and an eight-line tail kept in vege.
''' ment rebuilds the file from eleje, the boxes with their comments added back, and vege. Closing
''' the form offers to save unless mentker is set.
''' </summary>
Public Class main

    ''' <summary>
    ''' Application.Exit still raises main_FormClosing, so the save prompt appears here as well.
    ''' </summary>
    Private Sub KilépésToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KilépésToolStripMenuItem.Click
        Application.Exit()
    End Sub

    Private Sub SATallózásaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SATallózásaToolStripMenuItem.Click
        ' kesz stays False while the chosen folder lacks data\cargrp.dat, so the dialog reopens
        ' after msgbt5. Cancel leaves the loop and keeps the old path.
        Dim kesz As Boolean = False
        While Not kesz
            If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
                Dim uj As String = FolderBrowserDialog1.SelectedPath + "\data\cargrp.dat"
                If My.Computer.FileSystem.FileExists(uj) = False Then
                    MsgBox(msgbt5)
                Else
                    ' Only the in-memory path changes. settings.ini isn't rewritten here and bload
                    ' isn't called, so the boxes, eleje and vege still hold the previously loaded
                    ' file until Olvasás runs.
                    path = uj
                    kesz = True
                End If
            Else
                Exit While
            End If
        End While
    End Sub

    Private Sub OlvasásToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OlvasásToolStripMenuItem.Click
        ' Rereads path from disk, discarding any unsaved edits in the boxes.
        bload()
    End Sub

#Region "Cargrp.dat beállításának vége"

    ''' <summary>
    ''' mentker is set True only by a cancelled first-run setup and by a restore, so every other
    ''' close asks. Yes saves, No closes without saving, Cancel or a failed save keeps the form open.
    ''' </summary>
    Private Sub main_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If mentker = False Then
            Dim valasz As MsgBoxResult = MsgBox(msgbt7, MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question)
            Select Case valasz
                Case MsgBoxResult.Yes
                    e.Cancel = Not ment()
                Case MsgBoxResult.Cancel
                    e.Cancel = True
            End Select
        End If
    End Sub
#End Region

    Dim eleje, vege, path As String

    ''' <summary>
    ''' Button1–Button8 set this to 0–7 just before opening gcarsel.
    ''' </summary>
    Public kerveny As Integer
    ''' <summary>
    ''' lansel shows Hungarian only for the exact value "magyar". Any other value, including Nothing
    ''' when settings.ini has a single line, gives English.
    ''' </summary>
    Public language As String
    ''' <summary>
    ''' lansel fills these in the current language, so it must run before any message that uses them
    ''' is shown.
    ''' </summary>
    Public msgbt1, msgbt2, msgbt3, msgbt4, msgbt5, msgbt6, msgbt7, msgbt8, msgbt9 As String

    Private Sub main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
#Region "beállítás"
        ' settings.ini is a relative path, so it is looked up in the current directory. If it is
        ' missing, this is treated as the first run.
        If My.Computer.FileSystem.FileExists("settings.ini") = False Then
            Dim fok As Boolean = False
            While Not fok
                    If FolderBrowserDialog1.ShowDialog = DialogResult.OK Then
                        path = FolderBrowserDialog1.SelectedPath + "\data\cargrp.dat"
                    If My.Computer.FileSystem.FileExists(path) = False Then
                        MsgBox("Nem jó mappát adtál meg!" + vbCrLf + vbCrLf + "I said that select the SA's folder man!")
                    Else
                        Try
                            ' Layout: the first line is path, the second is the language with no
                            ' trailing break. The Else branch reads them back in this order.
                            Dim sw As New System.IO.StreamWriter("settings.ini")
                            sw.WriteLine(path)
                            sw.Write("english")
                            sw.Close()
                            fok = True
                        Catch
                            MsgBox("Nem lehet a beállításokat létrehozni!" + vbCrLf + vbCrLf + "The settings couldn't be created!")
                        End Try
                    End If
                    Else
                        ' A cancelled setup sets mentker so the close skips the save prompt for a
                        ' file that was never loaded. Exit Sub keeps lansel and bload from
                        ' running.
                        mentker = True
                        Me.Close()
                        Exit Sub
                    End If
            End While
        Else
            ' The stored path is used as it is; unlike the first-run branch, it isn't checked for
            ' existence before bload opens it.
            Dim sr As New System.IO.StreamReader("settings.ini")
            path = sr.ReadLine
            language = sr.ReadLine
            sr.Close()
        End If
#End Region
        ' lansel runs first so the message texts exist. Only then does bload fill the boxes.
        lansel()
        bload()

    End Sub

    Private Sub MentésToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MentésToolStripMenuItem.Click
        ment()
    End Sub

    Private mentker As Boolean

#Region "Buttons"
    ''' <summary>
    ''' Each of Button1–Button8 stores its zero-based number in kerveny (Button n gives n−1), then
    ''' opens gcarsel modally. kerveny is therefore already set when the dialog appears.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        kerveny = 0
        gcarsel.ShowDialog()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        kerveny = 1
        gcarsel.ShowDialog()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        kerveny = 2
        gcarsel.ShowDialog()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        kerveny = 3
        gcarsel.ShowDialog()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        kerveny = 4
        gcarsel.ShowDialog()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        kerveny = 5
        gcarsel.ShowDialog()
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        kerveny = 6
        gcarsel.ShowDialog()
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        kerveny = 7
        gcarsel.ShowDialog()
    End Sub
#End Region

#Region "Lan select"
    ''' <summary>
    ''' Sets captions on this form and on gcarsel, about and readme, plus the msgbt texts. The
    ''' language menu items call it again, so these texts change without a restart.
    ''' </summary>
    Private Sub lansel()
        ' The match is exact and case-sensitive; every other value takes the English branch.
        If language = "magyar" Then
            FolderBrowserDialog1.Description = "Válaszd ki az SA főkönyvtárát."
            OpciókToolStripMenuItem.Text = "Opciók"
            SATallózásaToolStripMenuItem.Text = "SA tallózása"
            OlvasásToolStripMenuItem.Text = "Visszatöltés"
            MentésToolStripMenuItem.Text = "Mentés"
            KilépésToolStripMenuItem.Text = "Kilépés"
            NyelvekToolStripMenuItem.Text = "Nyelvek"
            MindentAlapraToolStripMenuItem.Text = "Bandaautók alapra"
            EredetiFájlToolStripMenuItem.Text = "Fájlt alapra"
            SegítségToolStripMenuItem.Text = "Segítség"
            RídmíToolStripMenuItem.Text = "Rídmí"
            AProgirólToolStripMenuItem.Text = "A progiról"
            Label6.Text = "Olasz maffia"
            Label7.Text = "Triádosok"
            gcarsel.Text = "Válassz egy autót"
            gcarsel.Cancel_Button.Text = "Mégse"
            Button1.Text = "Beállít"
            Button2.Text = "Beállít"
            Button3.Text = "Beállít"
            Button4.Text = "Beállít"
            Button5.Text = "Beállít"
            Button6.Text = "Beállít"
            Button7.Text = "Beállít"
            Button8.Text = "Beállít"

            msgbt1 = "Sikeres mentés."
            msgbt2 = "Nem sikerült menteni. Lehet hogy a fájl írásvédett."
            msgbt3 = "Akarsz másik bandaautót is rendelni a bandához?"
            msgbt4 = "Az általad beírt autó nem létezik!"
            msgbt5 = "Nem jó mappát adtál meg!"
            msgbt6 = "Biztos hogy mindent vissza akarsz állítani alaphelyzetbe?"
            msgbt7 = "Akarsz menteni?"
            msgbt8 = "A következő fájl nem található: readme_hun.txt"
            msgbt9 = "Az alkalmazásnak újra kell indulnia a dolgok érvénybe léptetéséhez."

            about.Label3.Text = "Verzió: aztat nem tudhassuk..."
            about.Label2.Text = "Kopirájt: minden cucc védve van. Gyerekzárral."
            about.Label1.Text = "Krítid báj John Sample (john.sample@mail.example)"
            about.TextBoxDescription.Text = "Ezzel a programmal megváltoztathatod mindegyik banda bandaautóját."
            about.OKButton.Text = "Elhiszem..."

            readme.Button1.Text = "Elhiszem..."
            readme.Text = "Rídmí"
            about.Text = "A progiról"
        Else
            FolderBrowserDialog1.Description = "Select the SA's folder."
            OpciókToolStripMenuItem.Text = "Options"
            SATallózásaToolStripMenuItem.Text = "Browse SA"
            OlvasásToolStripMenuItem.Text = "Load back"
            MentésToolStripMenuItem.Text = "Save"
            MindentAlapraToolStripMenuItem.Text = "Gangcars back to default"
            EredetiFájlToolStripMenuItem.Text = "Restore original file"
            KilépésToolStripMenuItem.Text = "Exit"
            NyelvekToolStripMenuItem.Text = "Languages"
            SegítségToolStripMenuItem.Text = "Help"
            RídmíToolStripMenuItem.Text = "Read me"
            AProgirólToolStripMenuItem.Text = "About the program"
            Label6.Text = "Italian maffia"
            Label7.Text = "Triads"
            gcarsel.Text = "Select a vehicle"
            gcarsel.Cancel_Button.Text = "Cancel"
            Button1.Text = "Set"
            Button2.Text = "Set"
            Button3.Text = "Set"
            Button4.Text = "Set"
            Button5.Text = "Set"
            Button6.Text = "Set"
            Button7.Text = "Set"
            Button8.Text = "Set"

            msgbt1 = "Successful save."
            msgbt2 = "Saving has failed. Maybe the file is Read-only."
            msgbt3 = "Do you want to set another gangcar for the gang?"
            msgbt4 = "The vehicle you write in does not exist!"
            msgbt5 = "I said that select the SA's folder man!"
            msgbt6 = "Are you sure that you want to set everything back to default?"
            msgbt7 = "Do you want to save?"
            msgbt8 = "The following file couldn't be found: readme_eng.txt"
            msgbt9 = "The application must be restarted to apply the changes"

            about.Label3.Text = "Version: we don't know it..."
            about.Label2.Text = "Copyright: everything is protected. With car lock."
            about.Label1.Text = "Created by John Sample (john.sample@mail.example)"
            about.TextBoxDescription.Text = "With this program you can change any gang's gangcar."
            about.OKButton.Text = "I believe it..."

            readme.Button1.Text = "I believe it..."
            readme.Text = "Read me"
            about.Text = "About the program"
        End If
    End Sub

    ''' <summary>
    ''' Each language item rewrites settings.ini with the current path, which also keeps a folder
    ''' picked through SA tallózása.
    ''' </summary>
    Private Sub MagyarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MagyarToolStripMenuItem.Click
        language = "magyar"
        ' settings.ini is rewritten whole, using the same two-line layout that main_Load reads.
        Dim sw As New System.IO.StreamWriter("settings.ini")
        sw.WriteLine(path)
        sw.Write("magyar")
        sw.Close()
        lansel()
    End Sub

    Private Sub EnglishToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnglishToolStripMenuItem.Click
        language = "english"
        Dim sw As New System.IO.StreamWriter("settings.ini")
        sw.WriteLine(path)
        sw.Write("english")
        sw.Close()
        lansel()
    End Sub
#End Region


    ''' <summary>
    ''' Only the boxes change. Nothing reaches cargrp.dat until ment runs. TextBox1–TextBox8
    ''' correspond to Gang 1–Gang 8 in the file.
    ''' </summary>
    Private Sub MindentAlapraToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MindentAlapraToolStripMenuItem.Click
        Dim valasz As MsgBoxResult = MsgBox(msgbt6, MsgBoxStyle.Question + MsgBoxStyle.YesNo)
        If valasz = MsgBoxResult.Yes Then
            TextBox1.Text = "majestic, tahoma"
            TextBox2.Text = "greenwoo, savanna, voodoo"
            TextBox3.Text = "oceanic, tornado, hermes"
            TextBox4.Text = "sabre, stallion, blade"
            TextBox5.Text = "buccanee, manana, tampa"
            TextBox6.Text = "sentinel, admiral, feltzer"
            TextBox7.Text = "sultan, stratum, elegy"
            TextBox8.Text = "hermes, broadway, glendale"
        End If
    End Sub

#Region "Beolvasás"
    Private Sub bload()
        eleje = ""
        vege = ""
        Dim sr As New System.IO.StreamReader(path)
        For sor As Integer = 1 To 25
            Dim olvas As String = sr.ReadLine
            If sor = 25 Then
                eleje += olvas
            Else
                eleje = eleje + olvas + vbCrLf
            End If
        Next
        TextBox1.Text = sr.ReadLine
        TextBox2.Text = sr.ReadLine
        TextBox3.Text = sr.ReadLine
        TextBox4.Text = sr.ReadLine
        TextBox5.Text = sr.ReadLine
        TextBox6.Text = sr.ReadLine
        TextBox7.Text = sr.ReadLine
        TextBox8.Text = sr.ReadLine

        ' Each line goes through three steps: its exact comment is removed, then its tabs, then
        ' each pair of spaces. For example, "majestic, tahoma" followed by five tabs and "# Gang 1
        ' (BALLAS - BLACK)" becomes "majestic, tahoma". Three spaces shrink to one. If the comment
        ' text differs at all, it stays in the box, and ment then appends the standard comment
        ' after it.
        TextBox1.Text = TextBox1.Text.Replace("# Gang 1 (BALLAS - BLACK)", "")
        TextBox1.Text = TextBox1.Text.Replace(vbTab, "")
        TextBox1.Text = TextBox1.Text.Replace("  ", "")
        TextBox2.Text = TextBox2.Text.Replace("# Gang 2 (FAMILIES - PLAYER - BLACK)", "")
        TextBox2.Text = TextBox2.Text.Replace(vbTab, "")
        TextBox2.Text = TextBox2.Text.Replace("  ", "")
        TextBox3.Text = TextBox3.Text.Replace("# Gang 3 (LSV - MEX)", "")
        TextBox3.Text = TextBox3.Text.Replace(vbTab, "")
        TextBox3.Text = TextBox3.Text.Replace("  ", "")
        TextBox4.Text = TextBox4.Text.Replace("# Gang 4 (SFR - MEX)", "")
        TextBox4.Text = TextBox4.Text.Replace(vbTab, "")
        TextBox4.Text = TextBox4.Text.Replace("  ", "")
        TextBox5.Text = TextBox5.Text.Replace("# Gang 5 (DNB - VIETS)", "")
        TextBox5.Text = TextBox5.Text.Replace(vbTab, "")
        TextBox5.Text = TextBox5.Text.Replace("  ", "")
        TextBox6.Text = TextBox6.Text.Replace("# Gang 6 (ITALIAN MAFIA)", "")
        TextBox6.Text = TextBox6.Text.Replace(vbTab, "")
        TextBox6.Text = TextBox6.Text.Replace("  ", "")
        TextBox7.Text = TextBox7.Text.Replace("# Gang 7 (TRIAD)", "")
        TextBox7.Text = TextBox7.Text.Replace(vbTab, "")
        TextBox7.Text = TextBox7.Text.Replace("  ", "")
        TextBox8.Text = TextBox8.Text.Replace("# Gang 8 (VLA - MEX)", "")
        TextBox8.Text = TextBox8.Text.Replace(vbTab, "")
        TextBox8.Text = TextBox8.Text.Replace("  ", "")

        ' These two lines start vege, so ment writes them back after the gang lines.
        For a As Integer = 33 To 34
            Dim olvas As String = sr.ReadLine
            vege = vege + olvas + vbCrLf
        Next

        For a As Integer = 35 To 40
            Dim olvas As String = sr.ReadLine
            If a = 40 Then
                vege += olvas
            Else
                vege = vege + olvas + vbCrLf
            End If
        Next
        sr.Close()

    End Sub
#End Region

#Region "Mentés"
    ''' <summary>
    ''' Writes eleje, then the eight gang lines in the order bload reads them, then vege. Any
    ''' exception is caught and reported; the result says whether the file was written.
    ''' </summary>
    Private Function ment() As Boolean
        ' StreamWriter overwrites path. Any exception, including one while opening, lands in the
        ' Catch block.
        Try
            Dim sw As New System.IO.StreamWriter(path)
            sw.WriteLine(eleje)
            ' Five tabs, then the gang comment, rebuild the layout that bload strips. The box text
            ' itself is written exactly as typed.
            sw.WriteLine(TextBox1.Text + vbTab + vbTab + vbTab + vbTab + vbTab + "# Gang 1 (BALLAS - BLACK)")
            sw.WriteLine(TextBox2.Text + vbTab + vbTab + vbTab + vbTab + vbTab + "# Gang 2 (FAMILIES - PLAYER - BLACK)")
            sw.WriteLine(TextBox3.Text + vbTab + vbTab + vbTab + vbTab + vbTab + "# Gang 3 (LSV - MEX)")
            sw.WriteLine(TextBox4.Text + vbTab + vbTab + vbTab + vbTab + vbTab + "# Gang 4 (SFR - MEX)")
            sw.WriteLine(TextBox5.Text + vbTab + vbTab + vbTab + vbTab + vbTab + "# Gang 5 (DNB - VIETS)")
            sw.WriteLine(TextBox6.Text + vbTab + vbTab + vbTab + vbTab + vbTab + "# Gang 6 (ITALIAN MAFIA)")
            sw.WriteLine(TextBox7.Text + vbTab + vbTab + vbTab + vbTab + vbTab + "# Gang 7 (TRIAD)")
            sw.WriteLine(TextBox8.Text + vbTab + vbTab + vbTab + vbTab + vbTab + "# Gang 8 (VLA - MEX)")
            ' Write, not WriteLine, so the file ends exactly where vege ends.
            sw.Write(vege)
            sw.Close()
            ' ment shows the success message itself, so answering Yes on close also shows it.
            MsgBox(msgbt1, MsgBoxStyle.Information)
            Return True
        Catch
            MsgBox(msgbt2, MsgBoxStyle.Exclamation)
            Return False
        End Try
    End Function
#End Region

    Private Sub AProgirólToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AProgirólToolStripMenuItem.Click
        about.ShowDialog()
    End Sub

    Private Sub RídmíToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RídmíToolStripMenuItem.Click
        readme.ShowDialog()
    End Sub


    Private Sub EredetiFájlToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EredetiFájlToolStripMenuItem.Click
        Dim valasz As MsgBoxResult = MsgBox(msgbt6, MsgBoxStyle.Question + MsgBoxStyle.YesNo)
        If valasz = MsgBoxResult.Yes Then
            ' "origfile" is resolved against the current directory and overwrites path. If it
            ' can't be copied, the failure message is shown and nothing restarts.
            Try
                IO.File.Copy("origfile", path, True)
            Catch
                MsgBox(msgbt2, MsgBoxStyle.Exclamation)
                Exit Sub
            End Try
            MsgBox(msgbt9, MsgBoxStyle.Information)
            ' Application.Restart closes this form. Setting mentker skips the save prompt, which
            ' could otherwise write the old boxes over the restored file.
            mentker = True
            Application.Restart()
        End If

    End Sub
End Class
