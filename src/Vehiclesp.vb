''' <summary>
''' Holds a vehicle's primary (prim) and secondary (secon) colour numbers. Each button beside a box
''' shows its palette, which writes the picked number into that box and hides.
''' </summary>
Public Class Vehiclesp

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        color.Show()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        color1.Show()
    End Sub
End Class
