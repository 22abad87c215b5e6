''' <summary>
''' Checks the two colour palettes that Vehiclesp opens. color writes the picked number into prim
''' and color1 writes it into secon, each palette hides after a pick, and the red button writes -1.
''' A palette shows again after it has hidden, and a pick leaves the other box empty. Timer1 steps
''' the red button's colour, and the last fact drives it by hand.
''' </summary>
Public Class PaletteTests
    <Fact>
    Public Sub PrimaryPaletteWritesThePickedNumberAndHides()
        Ui.Run(Sub()
                   Dim colours = Ui.Forms.Vehiclesp
                   colours.Show()
                   Dim palette = Ui.Forms.color
                   colours.Button1.PerformClick()
                   Assert.True(palette.Visible)
                   ' Swatch 126 carries table entry &HEC6AAE with its alpha forced to 255.
                   Assert.Equal(&HFFEC6AAE, palette.Button126.BackColor.ToArgb())
                   palette.Button5.PerformClick()
                   Assert.Equal("5", colours.prim.Text)
                   Assert.False(palette.Visible)
                   colours.Button1.PerformClick()
                   ' The palette shows again after hiding, and the last swatch, 126, writes its
                   ' own number.
                   palette.Button126.PerformClick()
                   Assert.Equal("126", colours.prim.Text)
                   colours.Button1.PerformClick()
                   palette.red.PerformClick()
                   Assert.Equal("-1", colours.prim.Text)
                   Assert.Equal("", colours.secon.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub SecondaryPaletteWritesThePickedNumberAndHides()
        Ui.Run(Sub()
                   Dim colours = Ui.Forms.Vehiclesp
                   colours.Show()
                   Dim palette = Ui.Forms.color1
                   colours.Button2.PerformClick()
                   Assert.True(palette.Visible)
                   palette.Button25.PerformClick()
                   Assert.Equal("25", colours.secon.Text)
                   Assert.False(palette.Visible)
                   colours.Button2.PerformClick()
                   palette.Button26.PerformClick()
                   Assert.Equal("26", colours.secon.Text)
                   colours.Button2.PerformClick()
                   palette.red.PerformClick()
                   Assert.Equal("-1", colours.secon.Text)
                   Assert.Equal("", colours.prim.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub TimerStepsRedRoundFourColoursAndLeavesOthers()
        Ui.Run(Sub()
                   Dim palette = Ui.Forms.color1
                   ' With the timer stopped, only the raised ticks change the red button's colour.
                   palette.Timer1.Stop()
                   Dim seen As New List(Of System.Drawing.Color) From {palette.red.BackColor}
                   For i As Integer = 1 To 4
                       Ui.Raise(palette.Timer1, "OnTick")
                       seen.Add(palette.red.BackColor)
                   Next
                   ' Four ticks step through SkyBlue, Khaki and HotPink and then back to the
                   ' starting Maroon.
                   Assert.Equal({System.Drawing.Color.Maroon, System.Drawing.Color.SkyBlue, System.Drawing.Color.Khaki, System.Drawing.Color.HotPink, System.Drawing.Color.Maroon}, seen)
                   palette.red.BackColor = System.Drawing.Color.Red
                   Ui.Raise(palette.Timer1, "OnTick")
                   ' A tick leaves a colour that is outside the cycle as it is.
                   Assert.Equal(System.Drawing.Color.Red, palette.red.BackColor)
               End Sub)
    End Sub
End Class
