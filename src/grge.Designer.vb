<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class grge
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents xcord As System.Windows.Forms.TextBox
    Friend WithEvents ycord As System.Windows.Forms.TextBox
    Friend WithEvents zcord As System.Windows.Forms.TextBox
    Friend WithEvents xcord2 As System.Windows.Forms.TextBox
    Friend WithEvents ycord2 As System.Windows.Forms.TextBox
    Friend WithEvents xcord1 As System.Windows.Forms.TextBox
    Friend WithEvents ycord1 As System.Windows.Forms.TextBox
    Friend WithEvents zcord1 As System.Windows.Forms.TextBox
    Friend WithEvents typed As System.Windows.Forms.ComboBox
    Friend WithEvents typeg As System.Windows.Forms.ComboBox
    Friend WithEvents nam As System.Windows.Forms.TextBox
    Friend WithEvents grgename As System.Windows.Forms.TextBox
    Friend WithEvents result As System.Windows.Forms.TextBox
    Friend WithEvents lblmsg As System.Windows.Forms.Label
    Friend WithEvents bdel As System.Windows.Forms.Button
    Friend WithEvents Retr As System.Windows.Forms.Button
    Friend WithEvents bedit As System.Windows.Forms.Button
    Friend WithEvents lst As System.Windows.Forms.ListBox
    Friend WithEvents Button7 As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(grge))
        Me.xcord = New System.Windows.Forms.TextBox
        Me.ycord = New System.Windows.Forms.TextBox
        Me.zcord = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.xcord2 = New System.Windows.Forms.TextBox
        Me.ycord2 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.xcord1 = New System.Windows.Forms.TextBox
        Me.ycord1 = New System.Windows.Forms.TextBox
        Me.zcord1 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.typed = New System.Windows.Forms.ComboBox
        Me.typeg = New System.Windows.Forms.ComboBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.result = New System.Windows.Forms.TextBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.grgename = New System.Windows.Forms.TextBox
        Me.lblmsg = New System.Windows.Forms.Label
        Me.Button7 = New System.Windows.Forms.Button
        Me.bdel = New System.Windows.Forms.Button
        Me.Retr = New System.Windows.Forms.Button
        Me.bedit = New System.Windows.Forms.Button
        Me.lst = New System.Windows.Forms.ListBox
        Me.SuspendLayout()
        '
        'xcord
        '
        Me.xcord.Location = New System.Drawing.Point(40, 112)
        Me.xcord.Name = "xcord"
        Me.xcord.Size = New System.Drawing.Size(56, 20)
        Me.xcord.TabIndex = 0
        Me.xcord.Text = "X cord"
        '
        'ycord
        '
        Me.ycord.Location = New System.Drawing.Point(96, 112)
        Me.ycord.Name = "ycord"
        Me.ycord.Size = New System.Drawing.Size(56, 20)
        Me.ycord.TabIndex = 1
        Me.ycord.Text = "Y cord"
        '
        'zcord
        '
        Me.zcord.Location = New System.Drawing.Point(152, 112)
        Me.zcord.Name = "zcord"
        Me.zcord.Size = New System.Drawing.Size(56, 20)
        Me.zcord.TabIndex = 2
        Me.zcord.Text = "Z cord"
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Location = New System.Drawing.Point(40, 96)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 16)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Upper Left XYZ"
        '
        'xcord2
        '
        Me.xcord2.Location = New System.Drawing.Point(368, 317)
        Me.xcord2.Name = "xcord2"
        Me.xcord2.Size = New System.Drawing.Size(56, 20)
        Me.xcord2.TabIndex = 6
        Me.xcord2.Text = "X cord"
        '
        'ycord2
        '
        Me.ycord2.Location = New System.Drawing.Point(424, 317)
        Me.ycord2.Name = "ycord2"
        Me.ycord2.Size = New System.Drawing.Size(56, 20)
        Me.ycord2.TabIndex = 7
        Me.ycord2.Text = "Y cord"
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Location = New System.Drawing.Point(376, 301)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 16)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Lower Right XY"
        '
        'xcord1
        '
        Me.xcord1.Location = New System.Drawing.Point(80, 334)
        Me.xcord1.Name = "xcord1"
        Me.xcord1.Size = New System.Drawing.Size(56, 20)
        Me.xcord1.TabIndex = 3
        Me.xcord1.Text = "X cord"
        '
        'ycord1
        '
        Me.ycord1.Location = New System.Drawing.Point(136, 334)
        Me.ycord1.Name = "ycord1"
        Me.ycord1.Size = New System.Drawing.Size(56, 20)
        Me.ycord1.TabIndex = 4
        Me.ycord1.Text = "Y cord"
        '
        'zcord1
        '
        Me.zcord1.Location = New System.Drawing.Point(192, 334)
        Me.zcord1.Name = "zcord1"
        Me.zcord1.Size = New System.Drawing.Size(56, 20)
        Me.zcord1.TabIndex = 5
        Me.zcord1.Text = "Z cord"
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Location = New System.Drawing.Point(112, 318)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 16)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Lower Left XYZ"
        '
        'typed
        '
        Me.typed.DropDownWidth = 260
        Me.typed.Items.AddRange(New Object() {"up-down, down-up    (camera stop outside the garage)", "0 degree, 90 degree (camera stop outside the garage)", "up-down, down-up    (no reflection,its for big hangers)", "0 degree, 90 degree (no reflection,its for big hangers)"})
        Me.typed.Location = New System.Drawing.Point(16, 368)
        Me.typed.Name = "typed"
        Me.typed.Size = New System.Drawing.Size(96, 21)
        Me.typed.TabIndex = 8
        Me.typed.Text = "Type Of Door"
        '
        'typeg
        '
        Me.typeg.DropDownWidth = 115
        Me.typeg.Items.AddRange(New Object() {"Bomb garage", "Paint garage", "Vehicles saving garage"})
        Me.typeg.Location = New System.Drawing.Point(152, 368)
        Me.typeg.Name = "typeg"
        Me.typeg.Size = New System.Drawing.Size(104, 21)
        Me.typeg.TabIndex = 10
        Me.typeg.Text = "Type Of Garage"
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(112, 368)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(16, 21)
        Me.Button1.TabIndex = 9
        Me.Button1.Text = "?"
        '
        'result
        '
        Me.result.Location = New System.Drawing.Point(16, 432)
        Me.result.Name = "result"
        Me.result.ReadOnly = True
        Me.result.Size = New System.Drawing.Size(472, 20)
        Me.result.TabIndex = 12
        '
        'Button2
        '
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button2.Location = New System.Drawing.Point(414, 456)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 15
        Me.Button2.Text = "E&xit"
        '
        'grgename
        '
        Me.grgename.Location = New System.Drawing.Point(264, 368)
        Me.grgename.Name = "grgename"
        Me.grgename.Size = New System.Drawing.Size(96, 20)
        Me.grgename.TabIndex = 11
        Me.grgename.Text = "Any Name"
        '
        'lblmsg
        '
        Me.lblmsg.BackColor = System.Drawing.Color.Transparent
        Me.lblmsg.Location = New System.Drawing.Point(104, 456)
        Me.lblmsg.Name = "lblmsg"
        Me.lblmsg.Size = New System.Drawing.Size(136, 25)
        Me.lblmsg.TabIndex = 45
        Me.lblmsg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button7
        '
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button7.Location = New System.Drawing.Point(336, 456)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(72, 24)
        Me.Button7.TabIndex = 14
        Me.Button7.Text = "Add Line"
        '
        'bdel
        '
        Me.bdel.Enabled = False
        Me.bdel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bdel.Location = New System.Drawing.Point(667, 428)
        Me.bdel.Name = "bdel"
        Me.bdel.Size = New System.Drawing.Size(72, 24)
        Me.bdel.TabIndex = 20
        Me.bdel.Text = "Delete"
        '
        'Retr
        '
        Me.Retr.Enabled = False
        Me.Retr.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Retr.Location = New System.Drawing.Point(511, 428)
        Me.Retr.Name = "Retr"
        Me.Retr.Size = New System.Drawing.Size(72, 24)
        Me.Retr.TabIndex = 17
        Me.Retr.Text = "Retrieve"
        '
        'bedit
        '
        Me.bedit.Enabled = False
        Me.bedit.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bedit.Location = New System.Drawing.Point(589, 428)
        Me.bedit.Name = "bedit"
        Me.bedit.Size = New System.Drawing.Size(72, 24)
        Me.bedit.TabIndex = 19
        Me.bedit.Text = "Edit"
        '
        'lst
        '
        Me.lst.FormattingEnabled = True
        Me.lst.HorizontalScrollbar = True
        Me.lst.Location = New System.Drawing.Point(511, 8)
        Me.lst.Name = "lst"
        Me.lst.Size = New System.Drawing.Size(293, 407)
        Me.lst.TabIndex = 16
        '
        'grge
        '
        Me.AcceptButton = Me.Button7
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.CancelButton = Me.Button2
        Me.ClientSize = New System.Drawing.Size(806, 488)
        Me.Controls.Add(Me.bdel)
        Me.Controls.Add(Me.Retr)
        Me.Controls.Add(Me.bedit)
        Me.Controls.Add(Me.lst)
        Me.Controls.Add(Me.lblmsg)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.grgename)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.result)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.typeg)
        Me.Controls.Add(Me.typed)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.zcord1)
        Me.Controls.Add(Me.ycord1)
        Me.Controls.Add(Me.xcord1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ycord2)
        Me.Controls.Add(Me.xcord2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.zcord)
        Me.Controls.Add(Me.ycord)
        Me.Controls.Add(Me.xcord)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "grge"
        Me.Text = "GARAGE MAKER"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
