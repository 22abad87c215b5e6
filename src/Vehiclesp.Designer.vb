<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class Vehiclesp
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.prim = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.secon = New System.Windows.Forms.TextBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'prim
        '
        Me.prim.Location = New System.Drawing.Point(16, 16)
        Me.prim.Name = "prim"
        Me.prim.Size = New System.Drawing.Size(56, 20)
        Me.prim.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(80, 14)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(128, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Primary Colour..."
        '
        'secon
        '
        Me.secon.Location = New System.Drawing.Point(16, 48)
        Me.secon.Name = "secon"
        Me.secon.Size = New System.Drawing.Size(56, 20)
        Me.secon.TabIndex = 2
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(80, 46)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(128, 23)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "Secondary Colour..."
        '
        'Vehiclesp
        '
        Me.ClientSize = New System.Drawing.Size(224, 84)
        Me.Controls.Add(Me.prim)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.secon)
        Me.Controls.Add(Me.Button2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Vehiclesp"
        Me.Text = "Vehicle Colours"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents prim As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents secon As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
