<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class enex
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(enex))
        Me.Button2 = New System.Windows.Forms.Button
        Me.result = New System.Windows.Forms.TextBox
        Me.zcord = New System.Windows.Forms.TextBox
        Me.ycord = New System.Windows.Forms.TextBox
        Me.xcord = New System.Windows.Forms.TextBox
        Me.zcord1 = New System.Windows.Forms.TextBox
        Me.ycord1 = New System.Windows.Forms.TextBox
        Me.xcord1 = New System.Windows.Forms.TextBox
        Me.radenty = New System.Windows.Forms.TextBox
        Me.renttxt = New System.Windows.Forms.TextBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.rexittxt = New System.Windows.Forms.TextBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.rexit = New System.Windows.Forms.ComboBox
        Me.tno = New System.Windows.Forms.TextBox
        Me.type = New System.Windows.Forms.TextBox
        Me.nme = New System.Windows.Forms.TextBox
        Me.sky = New System.Windows.Forms.ComboBox
        Me.timeon = New System.Windows.Forms.TextBox
        Me.timeof = New System.Windows.Forms.TextBox
        Me.radentx = New System.Windows.Forms.TextBox
        Me.flag = New System.Windows.Forms.TextBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.lblmsg = New System.Windows.Forms.Label
        Me.Button6 = New System.Windows.Forms.Button
        Me.bdel = New System.Windows.Forms.Button
        Me.Retr = New System.Windows.Forms.Button
        Me.bedit = New System.Windows.Forms.Button
        Me.lst = New System.Windows.Forms.ListBox
        Me.PictureBox10 = New System.Windows.Forms.PictureBox
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button2
        '
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button2.Location = New System.Drawing.Point(414, 288)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 26
        Me.Button2.Text = "E&xit"
        '
        'result
        '
        Me.result.Location = New System.Drawing.Point(16, 264)
        Me.result.Name = "result"
        Me.result.ReadOnly = True
        Me.result.Size = New System.Drawing.Size(472, 20)
        Me.result.TabIndex = 23
        '
        'zcord
        '
        Me.zcord.Location = New System.Drawing.Point(144, 120)
        Me.zcord.Name = "zcord"
        Me.zcord.Size = New System.Drawing.Size(56, 20)
        Me.zcord.TabIndex = 3
        Me.zcord.Text = "Z cord"
        '
        'ycord
        '
        Me.ycord.Location = New System.Drawing.Point(88, 120)
        Me.ycord.Name = "ycord"
        Me.ycord.Size = New System.Drawing.Size(56, 20)
        Me.ycord.TabIndex = 2
        Me.ycord.Text = "Y cord"
        '
        'xcord
        '
        Me.xcord.Location = New System.Drawing.Point(32, 120)
        Me.xcord.Name = "xcord"
        Me.xcord.Size = New System.Drawing.Size(56, 20)
        Me.xcord.TabIndex = 1
        Me.xcord.Text = "X cord"
        '
        'zcord1
        '
        Me.zcord1.Location = New System.Drawing.Point(416, 120)
        Me.zcord1.Name = "zcord1"
        Me.zcord1.Size = New System.Drawing.Size(56, 20)
        Me.zcord1.TabIndex = 10
        Me.zcord1.Text = "Z cord"
        '
        'ycord1
        '
        Me.ycord1.Location = New System.Drawing.Point(360, 120)
        Me.ycord1.Name = "ycord1"
        Me.ycord1.Size = New System.Drawing.Size(56, 20)
        Me.ycord1.TabIndex = 9
        Me.ycord1.Text = "Y cord"
        '
        'xcord1
        '
        Me.xcord1.Location = New System.Drawing.Point(304, 120)
        Me.xcord1.Name = "xcord1"
        Me.xcord1.Size = New System.Drawing.Size(56, 20)
        Me.xcord1.TabIndex = 8
        Me.xcord1.Text = "X cord"
        '
        'radenty
        '
        Me.radenty.Location = New System.Drawing.Point(88, 144)
        Me.radenty.Name = "radenty"
        Me.radenty.Size = New System.Drawing.Size(56, 20)
        Me.radenty.TabIndex = 5
        Me.radenty.Text = "Radius Y"
        '
        'renttxt
        '
        Me.renttxt.Location = New System.Drawing.Point(144, 144)
        Me.renttxt.Name = "renttxt"
        Me.renttxt.Size = New System.Drawing.Size(56, 20)
        Me.renttxt.TabIndex = 7
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(152, 166)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox3.TabIndex = 32
        Me.PictureBox3.TabStop = False
        '
        'rexittxt
        '
        Me.rexittxt.Location = New System.Drawing.Point(360, 168)
        Me.rexittxt.Name = "rexittxt"
        Me.rexittxt.Size = New System.Drawing.Size(64, 20)
        Me.rexittxt.TabIndex = 11
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(368, 166)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox5.TabIndex = 40
        Me.PictureBox5.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(392, 166)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox6.TabIndex = 39
        Me.PictureBox6.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(368, 166)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox7.TabIndex = 38
        Me.PictureBox7.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(368, 166)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox8.TabIndex = 37
        Me.PictureBox8.TabStop = False
        '
        'rexit
        '
        Me.rexit.Items.AddRange(New Object() {"0", "90", "180", "270", "Other"})
        Me.rexit.Location = New System.Drawing.Point(360, 144)
        Me.rexit.Name = "rexit"
        Me.rexit.Size = New System.Drawing.Size(64, 21)
        Me.rexit.TabIndex = 11
        Me.rexit.Text = "Rotation"
        '
        'tno
        '
        Me.tno.Location = New System.Drawing.Point(16, 224)
        Me.tno.Name = "tno"
        Me.tno.Size = New System.Drawing.Size(56, 20)
        Me.tno.TabIndex = 14
        Me.tno.Text = "Target Number"
        '
        'type
        '
        Me.type.Location = New System.Drawing.Point(72, 224)
        Me.type.Name = "type"
        Me.type.Size = New System.Drawing.Size(56, 20)
        Me.type.TabIndex = 15
        Me.type.Text = "Type"
        '
        'nme
        '
        Me.nme.Location = New System.Drawing.Point(144, 224)
        Me.nme.Name = "nme"
        Me.nme.Size = New System.Drawing.Size(56, 20)
        Me.nme.TabIndex = 17
        Me.nme.Text = "Name"
        '
        'sky
        '
        Me.sky.DropDownWidth = 370
        Me.sky.Items.AddRange(New Object() {"Black with yellow lights", "Blue air white clouds HUGE SUN  ", "Blue air with white clouds  ", "Blue fading yellow (sunrise)  ", "Blue sky  ", "Dark Purple to grey with nice sun reflection  ", "Darker blue air with lightblue clouds  ", "Darker Blue air with white clouds  ", "Nightly Mist  ", "Orange fading gray with orange clouds (weird)  ", "Orange with dark orange clouds  ", "Orange with white clouds  ", "Purple (gay) retarded shadows not much sight", "Red fading PURPLE with no seeing rang that you can't even see yourself  ", "The best one: big sun white clouds and blue air  ", "White fading to black  ", "White fading to black with yellow lights ", "White fading to green fading to black with yellow light (probably clouds)  ", "White fading to purple fading to black with yellow lights  "})
        Me.sky.Location = New System.Drawing.Point(200, 224)
        Me.sky.Name = "sky"
        Me.sky.Size = New System.Drawing.Size(72, 21)
        Me.sky.Sorted = True
        Me.sky.TabIndex = 18
        Me.sky.Text = "Sky Color"
        '
        'timeon
        '
        Me.timeon.Location = New System.Drawing.Point(344, 224)
        Me.timeon.Name = "timeon"
        Me.timeon.Size = New System.Drawing.Size(56, 20)
        Me.timeon.TabIndex = 21
        Me.timeon.Text = "Time ON"
        '
        'timeof
        '
        Me.timeof.Location = New System.Drawing.Point(400, 224)
        Me.timeof.Name = "timeof"
        Me.timeof.Size = New System.Drawing.Size(56, 20)
        Me.timeof.TabIndex = 22
        Me.timeof.Text = "Time OFF"
        '
        'radentx
        '
        Me.radentx.Location = New System.Drawing.Point(32, 144)
        Me.radentx.Name = "radentx"
        Me.radentx.Size = New System.Drawing.Size(56, 20)
        Me.radentx.TabIndex = 4
        Me.radentx.Text = "Radius X"
        '
        'flag
        '
        Me.flag.Location = New System.Drawing.Point(272, 224)
        Me.flag.Name = "flag"
        Me.flag.Size = New System.Drawing.Size(56, 20)
        Me.flag.TabIndex = 19
        Me.flag.Text = "Flag"
        '
        'Button3
        '
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button3.Location = New System.Drawing.Point(328, 224)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(16, 20)
        Me.Button3.TabIndex = 20
        Me.Button3.Text = "?"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.PictureBox3)
        Me.GroupBox1.Location = New System.Drawing.Point(24, 104)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(192, 112)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Entrance"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.PictureBox6)
        Me.GroupBox2.Location = New System.Drawing.Point(296, 104)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(184, 112)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Exit"
        '
        'Button4
        '
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button4.Location = New System.Drawing.Point(200, 144)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(16, 20)
        Me.Button4.TabIndex = 41
        Me.Button4.Text = "?"
        '
        'Button7
        '
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button7.Location = New System.Drawing.Point(336, 288)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(72, 24)
        Me.Button7.TabIndex = 25
        Me.Button7.Text = "Add Line"
        '
        'lblmsg
        '
        Me.lblmsg.BackColor = System.Drawing.Color.Transparent
        Me.lblmsg.Location = New System.Drawing.Point(96, 288)
        Me.lblmsg.Name = "lblmsg"
        Me.lblmsg.Size = New System.Drawing.Size(136, 25)
        Me.lblmsg.TabIndex = 43
        Me.lblmsg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button6
        '
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button6.Location = New System.Drawing.Point(128, 224)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(16, 20)
        Me.Button6.TabIndex = 16
        Me.Button6.Text = "?"
        '
        'bdel
        '
        Me.bdel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bdel.Enabled = False
        Me.bdel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bdel.Location = New System.Drawing.Point(667, 260)
        Me.bdel.Name = "bdel"
        Me.bdel.Size = New System.Drawing.Size(72, 24)
        Me.bdel.TabIndex = 30
        Me.bdel.Text = "Delete"
        '
        'Retr
        '
        Me.Retr.Enabled = False
        Me.Retr.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Retr.Location = New System.Drawing.Point(511, 260)
        Me.Retr.Name = "Retr"
        Me.Retr.Size = New System.Drawing.Size(72, 24)
        Me.Retr.TabIndex = 28
        Me.Retr.Text = "Retrieve"
        '
        'bedit
        '
        Me.bedit.Enabled = False
        Me.bedit.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bedit.Location = New System.Drawing.Point(589, 260)
        Me.bedit.Name = "bedit"
        Me.bedit.Size = New System.Drawing.Size(72, 24)
        Me.bedit.TabIndex = 29
        Me.bedit.Text = "Edit"
        '
        'lst
        '
        Me.lst.FormattingEnabled = True
        Me.lst.HorizontalScrollbar = True
        Me.lst.Location = New System.Drawing.Point(511, 6)
        Me.lst.Name = "lst"
        Me.lst.Size = New System.Drawing.Size(293, 238)
        Me.lst.TabIndex = 27
        '
        'PictureBox10
        '
        Me.PictureBox10.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox10.Image = CType(resources.GetObject("PictureBox10.Image"), System.Drawing.Image)
        Me.PictureBox10.Location = New System.Drawing.Point(368, 166)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox10.TabIndex = 55
        Me.PictureBox10.TabStop = False
        '
        'enex
        '
        Me.AcceptButton = Me.Button7
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.CancelButton = Me.Button2
        Me.ClientSize = New System.Drawing.Size(806, 316)
        Me.Controls.Add(Me.bdel)
        Me.Controls.Add(Me.Retr)
        Me.Controls.Add(Me.bedit)
        Me.Controls.Add(Me.lst)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.lblmsg)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.flag)
        Me.Controls.Add(Me.radentx)
        Me.Controls.Add(Me.timeof)
        Me.Controls.Add(Me.timeon)
        Me.Controls.Add(Me.sky)
        Me.Controls.Add(Me.nme)
        Me.Controls.Add(Me.type)
        Me.Controls.Add(Me.tno)
        Me.Controls.Add(Me.rexittxt)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.PictureBox7)
        Me.Controls.Add(Me.PictureBox8)
        Me.Controls.Add(Me.rexit)
        Me.Controls.Add(Me.renttxt)
        Me.Controls.Add(Me.radenty)
        Me.Controls.Add(Me.zcord1)
        Me.Controls.Add(Me.ycord1)
        Me.Controls.Add(Me.xcord1)
        Me.Controls.Add(Me.zcord)
        Me.Controls.Add(Me.ycord)
        Me.Controls.Add(Me.xcord)
        Me.Controls.Add(Me.result)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.PictureBox10)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "enex"
        Me.Text = "ENEX MAKER"
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents result As System.Windows.Forms.TextBox
    Friend WithEvents zcord As System.Windows.Forms.TextBox
    Friend WithEvents ycord As System.Windows.Forms.TextBox
    Friend WithEvents xcord As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents renttxt As System.Windows.Forms.TextBox
    Friend WithEvents rexittxt As System.Windows.Forms.TextBox
    Friend WithEvents rexit As System.Windows.Forms.ComboBox
    Friend WithEvents tno As System.Windows.Forms.TextBox
    Friend WithEvents sky As System.Windows.Forms.ComboBox
    Friend WithEvents nme As System.Windows.Forms.TextBox
    Friend WithEvents zcord1 As System.Windows.Forms.TextBox
    Friend WithEvents ycord1 As System.Windows.Forms.TextBox
    Friend WithEvents xcord1 As System.Windows.Forms.TextBox
    Friend WithEvents type As System.Windows.Forms.TextBox
    Friend WithEvents radenty As System.Windows.Forms.TextBox
    Friend WithEvents radentx As System.Windows.Forms.TextBox
    Friend WithEvents flag As System.Windows.Forms.TextBox
    Friend WithEvents timeon As System.Windows.Forms.TextBox
    Friend WithEvents timeof As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents bdel As System.Windows.Forms.Button
    Friend WithEvents Retr As System.Windows.Forms.Button
    Friend WithEvents bedit As System.Windows.Forms.Button
    Friend WithEvents lst As System.Windows.Forms.ListBox
    Friend WithEvents lblmsg As System.Windows.Forms.Label
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox

End Class
