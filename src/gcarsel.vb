''' <summary>
''' Lets the user pick names one at a time from ComboBox1, collects them into a comma-separated
''' list, and writes that list into one of eight text boxes on main. Load empties the list. Each OK
''' looks up the typed text among the combo items and appends the name at the same position in a
''' fixed array. It then asks whether to continue. Cancel closes the dialog without writing anything
''' to main.
''' </summary>
Public Class gcarsel
    Dim gcarresult As String

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim i As Integer
        Dim exista As Boolean = False
        ' Linear search over item positions 0 to 152; on a match, Exit For leaves i at the
        ' matching position so it can index gcname below.
        For i = 0 To 152
            If ComboBox1.Text = ComboBox1.Items(i) Then
                exista = True
                Exit For
            End If
        Next
        If exista Then
            ' Relies on this array being in the same order as ComboBox1.Items, e.g. a match at
            ' position 1 appends "alpha".
            Dim gcname() As String = {"admiral", "alpha", "ambulan", "baggage", "bandito", "banshee", "barracks", "benson", "topfun", "bf400", "bfinject", "bike", "blade", "blistac", "bloodra", "bmx", "bobcat", "boxburg", "bravura", "broadway", "buccanee", "buffalo", "bullet", "burrito", "bus", "cabbie", "caddy", "cadrona", "camper", "cement", "cheetah", "clover", "club", "coach", "combine", "comet", "copbike", "copcarru", "dft30", "dozer", "dumper", "duneride", "elegant", "elegy", "emperor", "enforcer", "esperan", "euros", "faggio", "fbiran", "fbitruck", "fcr900", "feltzer", "firetruk", "flash", "flatbed", "forklift", "fortune", "freeway", "glendale", "kart", "greenwoo", "hermes", "hotdog", "hotknife", "hotring", "huntley", "hustler", "infernus", "intruder", "jester", "journey", "landstal", "linerun", "firela", "copcarla", "copcarlv", "majestic", "manana", "merit", "mesa", "mosterb", "moonbeam", "mtbike", "mower", "mrwhoop", "mule", "nebula", "newsvan", "nrg500", "oceanic", "packer", "patriot", "pcj600", "peren", "petro", "phoenix", "picador", "pizzaboy", "pony", "premier", "previon", "primo", "quad", "rancher", "regina", "remingtn", "rhino", "rdtrain", "romero", "rumpo", "swatvan", "sabre", "sadler", "sanchez", "sandking", "savanna", "securica", "sentinel", "copcarsf", "slamvan", "solair", "stafford", "stallion", "stratum", "stretch", "sultan", "sunrise", "supergt", "sweeper", "tahoma", "tampa", "taxi", "tornado", "towtruck", "tractor", "trash", "tug", "turismo", "uranus", "utility", "vincent", "virgo", "voodoo", "vortex", "walton", "washing", "wayfarer", "willard", "windsor", "yankee", "yosemite", "zr350"}
            ' The first pick sets the list and later picks are joined with ", ", giving for
            ' example "admiral, alpha".
            If gcarresult = "" Then gcarresult = gcname(i) Else gcarresult = gcarresult + ", " + gcname(i)
            Dim result As MsgBoxResult
            result = MsgBox(main.msgbt3, MsgBoxStyle.YesNo)
            ' Yes clears the box so another name can be added, and No ends the selection.
            If result = MsgBoxResult.Yes Then
                ComboBox1.Text = ""
            Else
                Dim mezok() As Object = {main.TextBox1, main.TextBox2, main.TextBox3, main.TextBox4, main.TextBox5, main.TextBox6, main.TextBox7, main.TextBox8}
                ' main.kerveny chooses which of the eight text boxes receives the list, so it must
                ' be 0 to 7.
                mezok(main.kerveny).Text = gcarresult
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Me.Close()
                ComboBox1.Text = ""
            End If
        Else
            ' Text that matches no item adds nothing and keeps the dialog open.
            MsgBox(main.msgbt4, MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub gcarsel_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        gcarresult = ""
    End Sub
End Class
