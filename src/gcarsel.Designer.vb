<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class gcarsel
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OK_Button.Location = New System.Drawing.Point(12, 54)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(96, 54)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Mégse"
        '
        'ComboBox1
        '
        Me.ComboBox1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBox1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"Admiral", "Alpha", "Ambulance", "Baggage", "Bandito", "Banshee", "Barracks OL", "Benson", "Berkley's RC van", "BF400", "BF Injection", "Bike", "Blade", "Blista Compact", "Bloodring", "BMX", "Bobcat", "Boxville", "Bravura", "Broadway", "Buccaneer", "Buffalo", "Bullet", "Burrito", "Bus", "Cabbie", "Caddy", "Cadrona", "Camper", "Cement truck", "Cheetah", "Clover", "Club", "Coach", "Combine", "Comet", "Copbike", "Country copcar", "DFT-30", "Dozer", "Dumper", "Duneride", "Elegant", "Elegy", "Emperor", "Enforcer", "Esperanto", "Euros", "Faggio", "FBI Rancher", "FBI truck", "FCR900", "Feltzer", "Firetruck", "Flash", "Flatbed", "Forklift", "Fortune", "Freeway", "Glendale", "Go Kart", "Greenwood", "Hermes", "Hotdog van", "Hotknife", "Hotring", "Huntley", "Hustler", "Infernus", "Intruder", "Jester", "Journey", "Landstalker", "Linerunner", "LS firetruck", "LS copcar", "LV copcar", "Majestic", "Manana", "Merit", "Mesa", "Monster truck", "Moonbeam", "Mountain Bike", "Mower", "Mr. Whoopee", "Mule", "Nebula", "News van", "NRG500", "Oceanic", "Packer", "Patriot", "PCJ600", "Perennial", "Petro", "Phoenix", "Picador", "Pizzaboy", "Pony", "Premier", "Previon", "Primo", "Quad", "Rancher", "Regina", "Remington", "Rhino", "Road train", "Romero", "Rumpo", "SWAT tank", "Sabre", "Sadler", "Sanchez", "Sandking", "Savanna", "Securicar", "Sentinel", "SF copcar", "Slamvan", "Solair", "Stafford", "Stallion", "Stratum", "Stretch", "Sultan", "Sunrise", "Super GT", "Sweeper", "Tahoma", "Tampa", "Taxi", "Tornado", "Towtruck", "Tractor", "Trashmaster", "Tug", "Turismo", "Uranus", "Utility van", "Vincent", "Virgo", "Voodoo", "Vortex", "Walton", "Washington", "Wayfarer", "Willard", "Windsor", "Yankee", "Yosemite", "ZR350"})
        Me.ComboBox1.Location = New System.Drawing.Point(12, 12)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(151, 21)
        Me.ComboBox1.TabIndex = 3
        '
        'gcarsel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(175, 89)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.ComboBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "gcarsel"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Válassz egy kocsit"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
End Class
