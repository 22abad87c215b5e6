<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class zone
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

    Friend WithEvents result As System.Windows.Forms.TextBox
    Friend WithEvents xcord As System.Windows.Forms.TextBox
    Friend WithEvents ycord As System.Windows.Forms.TextBox
    Friend WithEvents zcord As System.Windows.Forms.TextBox
    Friend WithEvents xcord1 As System.Windows.Forms.TextBox
    Friend WithEvents ycord1 As System.Windows.Forms.TextBox
    Friend WithEvents zcord1 As System.Windows.Forms.TextBox
    Friend WithEvents cusname As System.Windows.Forms.TextBox
    Friend WithEvents gxtname As System.Windows.Forms.TextBox

    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents lblmsg As System.Windows.Forms.Label
    Friend WithEvents bdel As System.Windows.Forms.Button
    Friend WithEvents Retr As System.Windows.Forms.Button
    Friend WithEvents bedit As System.Windows.Forms.Button
    Friend WithEvents lst As System.Windows.Forms.ListBox
    Friend WithEvents Button7 As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(zone))
        Me.xcord = New System.Windows.Forms.TextBox
        Me.ycord = New System.Windows.Forms.TextBox
        Me.zcord = New System.Windows.Forms.TextBox
        Me.xcord1 = New System.Windows.Forms.TextBox
        Me.ycord1 = New System.Windows.Forms.TextBox
        Me.zcord1 = New System.Windows.Forms.TextBox
        Me.cusname = New System.Windows.Forms.TextBox
        Me.gxtname = New System.Windows.Forms.TextBox
        Me.result = New System.Windows.Forms.TextBox
        Me.Button2 = New System.Windows.Forms.Button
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
        Me.xcord.Location = New System.Drawing.Point(8, 132)
        Me.xcord.Name = "xcord"
        Me.xcord.Size = New System.Drawing.Size(56, 20)
        Me.xcord.TabIndex = 0
        Me.xcord.Text = "X cord"
        '
        'ycord
        '
        Me.ycord.Location = New System.Drawing.Point(64, 132)
        Me.ycord.Name = "ycord"
        Me.ycord.Size = New System.Drawing.Size(56, 20)
        Me.ycord.TabIndex = 1
        Me.ycord.Text = "Y cord"
        '
        'zcord
        '
        Me.zcord.Location = New System.Drawing.Point(36, 152)
        Me.zcord.Name = "zcord"
        Me.zcord.Size = New System.Drawing.Size(56, 20)
        Me.zcord.TabIndex = 2
        Me.zcord.Text = "Z cord"
        '
        'xcord1
        '
        Me.xcord1.Location = New System.Drawing.Point(328, 288)
        Me.xcord1.Name = "xcord1"
        Me.xcord1.Size = New System.Drawing.Size(56, 20)
        Me.xcord1.TabIndex = 3
        Me.xcord1.Text = "X cord"
        '
        'ycord1
        '
        Me.ycord1.Location = New System.Drawing.Point(384, 288)
        Me.ycord1.Name = "ycord1"
        Me.ycord1.Size = New System.Drawing.Size(56, 20)
        Me.ycord1.TabIndex = 4
        Me.ycord1.Text = "Y cord"
        '
        'zcord1
        '
        Me.zcord1.Location = New System.Drawing.Point(440, 288)
        Me.zcord1.Name = "zcord1"
        Me.zcord1.Size = New System.Drawing.Size(56, 20)
        Me.zcord1.TabIndex = 5
        Me.zcord1.Text = "Z cord"
        '
        'cusname
        '
        Me.cusname.Location = New System.Drawing.Point(16, 288)
        Me.cusname.Name = "cusname"
        Me.cusname.Size = New System.Drawing.Size(64, 20)
        Me.cusname.TabIndex = 6
        Me.cusname.Text = "Any Name"
        '
        'gxtname
        '
        Me.gxtname.Location = New System.Drawing.Point(88, 288)
        Me.gxtname.Name = "gxtname"
        Me.gxtname.Size = New System.Drawing.Size(64, 20)
        Me.gxtname.TabIndex = 7
        Me.gxtname.Text = "GXT Name"
        '
        'result
        '
        Me.result.Location = New System.Drawing.Point(16, 368)
        Me.result.Name = "result"
        Me.result.ReadOnly = True
        Me.result.Size = New System.Drawing.Size(472, 20)
        Me.result.TabIndex = 8
        '
        'Button2
        '
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button2.Location = New System.Drawing.Point(413, 392)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 11
        Me.Button2.Text = "E&xit"
        '
        'lblmsg
        '
        Me.lblmsg.BackColor = System.Drawing.Color.Transparent
        Me.lblmsg.Location = New System.Drawing.Point(96, 392)
        Me.lblmsg.Name = "lblmsg"
        Me.lblmsg.Size = New System.Drawing.Size(136, 25)
        Me.lblmsg.TabIndex = 45
        Me.lblmsg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button7
        '
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button7.Location = New System.Drawing.Point(336, 392)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(72, 24)
        Me.Button7.TabIndex = 10
        Me.Button7.Text = "Add Line"
        '
        'bdel
        '
        Me.bdel.Enabled = False
        Me.bdel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bdel.Location = New System.Drawing.Point(667, 364)
        Me.bdel.Name = "bdel"
        Me.bdel.Size = New System.Drawing.Size(72, 24)
        Me.bdel.TabIndex = 15
        Me.bdel.Text = "Delete"
        '
        'Retr
        '
        Me.Retr.Enabled = False
        Me.Retr.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Retr.Location = New System.Drawing.Point(511, 364)
        Me.Retr.Name = "Retr"
        Me.Retr.Size = New System.Drawing.Size(72, 24)
        Me.Retr.TabIndex = 13
        Me.Retr.Text = "Retrieve"
        '
        'bedit
        '
        Me.bedit.Enabled = False
        Me.bedit.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bedit.Location = New System.Drawing.Point(589, 364)
        Me.bedit.Name = "bedit"
        Me.bedit.Size = New System.Drawing.Size(72, 24)
        Me.bedit.TabIndex = 14
        Me.bedit.Text = "Edit"
        '
        'lst
        '
        Me.lst.FormattingEnabled = True
        Me.lst.HorizontalScrollbar = True
        Me.lst.Location = New System.Drawing.Point(511, 7)
        Me.lst.Name = "lst"
        Me.lst.Size = New System.Drawing.Size(293, 342)
        Me.lst.TabIndex = 12
        '
        'zone
        '
        Me.AcceptButton = Me.Button7
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.CancelButton = Me.Button2
        Me.ClientSize = New System.Drawing.Size(806, 424)
        Me.Controls.Add(Me.bdel)
        Me.Controls.Add(Me.Retr)
        Me.Controls.Add(Me.bedit)
        Me.Controls.Add(Me.lst)
        Me.Controls.Add(Me.lblmsg)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.result)
        Me.Controls.Add(Me.gxtname)
        Me.Controls.Add(Me.cusname)
        Me.Controls.Add(Me.zcord1)
        Me.Controls.Add(Me.ycord1)
        Me.Controls.Add(Me.xcord1)
        Me.Controls.Add(Me.zcord)
        Me.Controls.Add(Me.ycord)
        Me.Controls.Add(Me.xcord)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "zone"
        Me.Text = "ZONE MAKER"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
