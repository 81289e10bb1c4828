<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A working folder and a game folder for one test, made anew in a temporary folder, and the means
''' to drive the program's default forms and answer the modal windows that they open.
''' </summary>
Public MustInherit Class GuiTest
    Implements IDisposable

    Protected ReadOnly Work As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Protected ReadOnly Game As String = Path.Combine(Work, "game")
    Protected ReadOnly Cargrp As String = Path.Combine(Game, "data", "cargrp.dat")
    Private ReadOnly Before As String = Environment.CurrentDirectory

    Protected Sub New()
        Directory.CreateDirectory(Path.GetDirectoryName(Cargrp))
        For Each name In {"origfile", "readme_eng.txt", "readme_hun.txt"}
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, name), Path.Combine(Work, name))
        Next
        File.Copy(Path.Combine(Work, "origfile"), Cargrp)
        Environment.CurrentDirectory = Work
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.CurrentDirectory = Before
        Directory.Delete(Work, True)
    End Sub

    ''' <summary>The program's default instances, as My.Forms holds them.</summary>
    Friend ReadOnly Property Forms As SA_Gangcar_Changer.My.MyProject.MyForms
        Get
            Return SA_Gangcar_Changer.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Runs body on a UI thread of its own, then throws the default forms away.</summary>
    Protected Sub Run(body As Action)
        Dim failure As Exception = Nothing
        Dim thread As New Threading.Thread(
            Sub()
                Try
                    body()
                Catch ex As Exception
                    failure = ex
                Finally
                    Forms.gcarsel = Nothing
                    Forms.about = Nothing
                    Forms.readme = Nothing
                    Forms.main = Nothing
                End Try
            End Sub)
        thread.SetApartmentState(Threading.ApartmentState.STA)
        thread.Start()
        thread.Join()
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>Writes settings.ini for the test's game folder and opens the main window.</summary>
    Protected Sub Start(Optional language As String = "english")
        File.WriteAllText("settings.ini", Game + "\data\cargrp.dat" + vbCrLf + language)
        Forms.main.Show()
    End Sub

    ''' <summary>Changes the game's file behind the program's back.</summary>
    Protected Sub Alter(cars As String, instead As String)
        File.WriteAllText(Cargrp, File.ReadAllText(Cargrp).Replace(cars, instead))
    End Sub

    Protected Function Boxes() As String()
        Dim m = Forms.main
        Return {m.TextBox1.Text, m.TextBox2.Text, m.TextBox3.Text, m.TextBox4.Text, m.TextBox5.Text, m.TextBox6.Text, m.TextBox7.Text, m.TextBox8.Text}
    End Function

    ''' <summary>
    ''' Does what, answering each modal window that it opens with the next step, in turn; every step
    ''' must be used, and no other window may open.
    ''' </summary>
    Protected Sub Answer(what As Action, ParamArray steps As Action(Of Form)())
        Dim seen As Integer = 0
        Dim last As Form = Nothing
        Dim failure As Exception = Nothing
        Dim since As DateTime
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                Dim top = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Visible AndAlso f.Modal)
                If top IsNot Nothing AndAlso top Is last AndAlso DateTime.Now > since.AddSeconds(10) Then
                    If failure Is Nothing Then failure = New TimeoutException(top.Name + " stayed open")
                    top.Close()
                End If
                If top Is Nothing OrElse top Is last Then Return
                last = top
                since = DateTime.Now
                seen += 1
                Dim act = If(seen > steps.Length, Sub(f As Form) f.Close(), steps(seen - 1))
                ' Later, from the window's own loop: Mono ticks no timer while its Tick runs.
                top.BeginInvoke(New MethodInvoker(
                    Sub()
                        Try
                            act(top)
                        Catch ex As Exception
                            If failure Is Nothing Then failure = ex
                            top.Close()
                        End Try
                    End Sub))
            End Sub
        timer.Start()
        Try
            what()
        Finally
            timer.Dispose()
        End Try
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
        Assert.Equal(steps.Length, seen)
    End Sub

    ''' <summary>Clicks the window's button that bears this text.</summary>
    Protected Shared Function Press(text As String) As Action(Of Form)
        Return Sub(f) Buttons(f).First(Function(b) b.Text = text).PerformClick()
    End Function

    ''' <summary>Checks that the window is a message box showing this text, then clicks a button.</summary>
    Protected Shared Function Says(message As String, Optional button As String = "OK") As Action(Of Form)
        Return Sub(f)
                   Dim shown = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                   Assert.Equal(message, If(shown Is Nothing, Nothing, shown.GetValue(f)))
                   Press(button)(f)
               End Sub
    End Function

    ''' <summary>Picks this folder in the folder dialog.</summary>
    Protected Function Pick(folder As String) As Action(Of Form)
        Return Sub(f)
                   Forms.main.FolderBrowserDialog1.SelectedPath = folder
                   Press("OK")(f)
               End Sub
    End Function

    ''' <summary>Types this name into the vehicle dialog and clicks OK.</summary>
    Protected Function Choose(name As String) As Action(Of Form)
        Return Sub(f)
                   Forms.gcarsel.ComboBox1.Text = name
                   Forms.gcarsel.OK_Button.PerformClick()
               End Sub
    End Function

    Private Shared Iterator Function Buttons(c As Control) As IEnumerable(Of Button)
        For Each child As Control In c.Controls
            If TypeOf child Is Button Then Yield DirectCast(child, Button)
            For Each b In Buttons(child)
                Yield b
            Next
        Next
    End Function
End Class
