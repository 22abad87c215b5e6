<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class color1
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
        Me.components = New System.ComponentModel.Container
        Me.red = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        Palette.LayOut(Me, Me.red, New System.Windows.Forms.Button() {
            Button0, Button1, Button2, Button3, Button4, Button5, Button6, Button7, Button8, Button9,
            Button10, Button11, Button12, Button13, Button14, Button15, Button16, Button17, Button18, Button19,
            Button20, Button21, Button22, Button23, Button24, Button25, Button26, Button27, Button28, Button29,
            Button30, Button31, Button32, Button33, Button34, Button35, Button36, Button37, Button38, Button39,
            Button40, Button41, Button42, Button43, Button44, Button45, Button46, Button47, Button48, Button49,
            Button50, Button51, Button52, Button53, Button54, Button55, Button56, Button57, Button58, Button59,
            Button60, Button61, Button62, Button63, Button64, Button65, Button66, Button67, Button68, Button69,
            Button70, Button71, Button72, Button73, Button74, Button75, Button76, Button77, Button78, Button79,
            Button80, Button81, Button82, Button83, Button84, Button85, Button86, Button87, Button88, Button89,
            Button90, Button91, Button92, Button93, Button94, Button95, Button96, Button97, Button98, Button99,
            Button100, Button101, Button102, Button103, Button104, Button105, Button106, Button107, Button108, Button109,
            Button110, Button111, Button112, Button113, Button114, Button115, Button116, Button117, Button118, Button119,
            Button120, Button121, Button122, Button123, Button124, Button125, Button126})
        ' Button1 to Button25 have no Handles clause.
        AddHandler Button1.Click, AddressOf Button1_Click
        AddHandler Button2.Click, AddressOf Button2_Click
        AddHandler Button3.Click, AddressOf Button3_Click
        AddHandler Button4.Click, AddressOf Button4_Click
        AddHandler Button5.Click, AddressOf Button5_Click
        AddHandler Button6.Click, AddressOf Button6_Click
        AddHandler Button7.Click, AddressOf Button7_Click
        AddHandler Button8.Click, AddressOf Button8_Click
        AddHandler Button9.Click, AddressOf Button9_Click
        AddHandler Button10.Click, AddressOf Button10_Click
        AddHandler Button11.Click, AddressOf Button11_Click
        AddHandler Button12.Click, AddressOf Button12_Click
        AddHandler Button13.Click, AddressOf Button13_Click
        AddHandler Button14.Click, AddressOf Button14_Click
        AddHandler Button15.Click, AddressOf Button15_Click
        AddHandler Button16.Click, AddressOf Button16_Click
        AddHandler Button17.Click, AddressOf Button17_Click
        AddHandler Button18.Click, AddressOf Button18_Click
        AddHandler Button19.Click, AddressOf Button19_Click
        AddHandler Button20.Click, AddressOf Button20_Click
        AddHandler Button21.Click, AddressOf Button21_Click
        AddHandler Button22.Click, AddressOf Button22_Click
        AddHandler Button23.Click, AddressOf Button23_Click
        AddHandler Button24.Click, AddressOf Button24_Click
        AddHandler Button25.Click, AddressOf Button25_Click
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 250
        '
        'color1
        '
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "color1"
        Me.Text = "Secondary Colour"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button0, Button1, Button2, Button3, Button4, Button5, Button6, Button7, Button8, Button9 As New System.Windows.Forms.Button
    Friend WithEvents Button10, Button11, Button12, Button13, Button14, Button15, Button16, Button17, Button18, Button19 As New System.Windows.Forms.Button
    Friend WithEvents Button20, Button21, Button22, Button23, Button24, Button25, Button26, Button27, Button28, Button29 As New System.Windows.Forms.Button
    Friend WithEvents Button30, Button31, Button32, Button33, Button34, Button35, Button36, Button37, Button38, Button39 As New System.Windows.Forms.Button
    Friend WithEvents Button40, Button41, Button42, Button43, Button44, Button45, Button46, Button47, Button48, Button49 As New System.Windows.Forms.Button
    Friend WithEvents Button50, Button51, Button52, Button53, Button54, Button55, Button56, Button57, Button58, Button59 As New System.Windows.Forms.Button
    Friend WithEvents Button60, Button61, Button62, Button63, Button64, Button65, Button66, Button67, Button68, Button69 As New System.Windows.Forms.Button
    Friend WithEvents Button70, Button71, Button72, Button73, Button74, Button75, Button76, Button77, Button78, Button79 As New System.Windows.Forms.Button
    Friend WithEvents Button80, Button81, Button82, Button83, Button84, Button85, Button86, Button87, Button88, Button89 As New System.Windows.Forms.Button
    Friend WithEvents Button90, Button91, Button92, Button93, Button94, Button95, Button96, Button97, Button98, Button99 As New System.Windows.Forms.Button
    Friend WithEvents Button100, Button101, Button102, Button103, Button104, Button105, Button106, Button107, Button108, Button109 As New System.Windows.Forms.Button
    Friend WithEvents Button110, Button111, Button112, Button113, Button114, Button115, Button116, Button117, Button118, Button119 As New System.Windows.Forms.Button
    Friend WithEvents Button120, Button121, Button122, Button123, Button124, Button125, Button126 As New System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
