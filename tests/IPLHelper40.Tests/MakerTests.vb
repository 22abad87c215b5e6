Public Class MakerTests
    ''' <summary>
    ''' Shows a maker, retrieves its section from the main window and takes the first line to edit.
    ''' </summary>
    Private Shared Sub RetrieveAndEdit(ByVal maker As Form, ByVal retr As Button, ByVal lst As ListBox, ByVal bedit As Button)
        maker.Show()
        Ui.Answering(Sub() retr.PerformClick(), DialogResult.OK)
        lst.SelectedIndex = 0
        bedit.PerformClick()
    End Sub

    <Fact>
    Public Sub EnexRetrieveEditOkAndCloseWritesTheEditedLine()
        Ui.Run(Sub()
                   Ui.OpenIpl("enex" & vbCrLf & "1, 2, 3, 0, 4, 5, 8, 6, 7, 9, 90, 10, 11, name, 29, 12, 13, 14" & vbCrLf & "end" & vbCrLf)
                   Dim maker = Ui.Forms.enex
                   RetrieveAndEdit(maker, maker.Retr, maker.lst, maker.bedit)
                   Assert.Equal(0, maker.lst.Items.Count)
                   Assert.Equal("OK", maker.Button7.Text)
                   maker.nme.Text = "home"
                   maker.Button7.PerformClick()
                   Assert.Equal("Add Line", maker.Button7.Text)
                   maker.Close()
                   Assert.Equal({"enex", "1, 2, 3, 0, 4, 5, 8, 6, 7, 9, 90, 10, 11, home, 29, 12, 13, 14", "end", ""}, Ui.Forms.iplmain.mText1.Lines)
               End Sub)
    End Sub

    <Fact>
    Public Sub GrgeRetrieveEditOkAndCloseWritesTheEditedLine()
        Ui.Run(Sub()
                   Ui.OpenIpl("grge" & vbCrLf & "1,2,3,4,5,6,7,8,1,2,g" & vbCrLf & "end" & vbCrLf)
                   Dim maker = Ui.Forms.grge
                   RetrieveAndEdit(maker, maker.Retr, maker.lst, maker.bedit)
                   maker.grgename.Text = "h"
                   maker.Button7.PerformClick()
                   maker.Close()
                   Assert.Equal({"grge", "1, 2, 3, 4, 5, 6, 7, 8, 1, 2, h", "end", ""}, Ui.Forms.iplmain.mText1.Lines)
               End Sub)
    End Sub

    <Fact>
    Public Sub ZoneRetrieveEditOkAndCloseWritesTheEditedLine()
        Ui.Run(Sub()
                   Ui.OpenIpl("zone" & vbCrLf & "a, 0, 1, 2, 3, 4, 5, 6, 1, b" & vbCrLf & "end" & vbCrLf)
                   Dim maker = Ui.Forms.zone
                   RetrieveAndEdit(maker, maker.Retr, maker.lst, maker.bedit)
                   maker.gxtname.Text = "c"
                   maker.Button7.PerformClick()
                   maker.Close()
                   Assert.Equal({"zone", "a, 0, 1, 2, 3, 4, 5, 6, 1, c", "end", ""}, Ui.Forms.iplmain.mText1.Lines)
               End Sub)
    End Sub

    <Fact>
    Public Sub EnexRotationAndSkyCodesAreReadAndWrittenInFieldOrder()
        Ui.Run(Sub()
                   Dim maker = Ui.Forms.enex
                   maker.Show()
                   maker.lst.Items.Add("1, 2, 3, 0, 4, 5, 2, 6, 7, 9, 0, 10, 11, n, 25, 12, 13, 14")
                   maker.lst.SelectedIndex = 0
                   Ui.Raise(maker.lst, "OnDoubleClick")
                   Assert.Equal(1, maker.lst.Items.Count)
                   Assert.Equal("0", maker.rexit.Text)
                   maker.timeof.Text = "15"
                   Assert.Equal("1, 2, 3, 0, 4, 5, 8, 6, 7, 9, 0, 10, 11, n, 25, 12, 13, 15", maker.result.Text)
                   maker.rexit.SelectedIndex = 2
                   maker.sky.SelectedIndex = 1
                   Assert.Equal("1, 2, 3, 0, 4, 5, 8, 6, 7, 9, 180, 10, 11, n, 29, 12, 13, 15", maker.result.Text)
                   maker.rexit.SelectedIndex = 4
                   maker.rexittxt.Text = "45"
                   Assert.Equal("1, 2, 3, 0, 4, 5, 8, 6, 7, 9, 45, 10, 11, n, 29, 12, 13, 15", maker.result.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub GrgeDoorAndGarageCodesAreReadAndWrittenInFieldOrder()
        Ui.Run(Sub()
                   Dim maker = Ui.Forms.grge
                   maker.Show()
                   maker.lst.Items.Add("1,2,3,4,5,6,7,8,4,16,g")
                   maker.lst.SelectedIndex = 0
                   Ui.Raise(maker.lst, "OnDoubleClick")
                   Assert.Equal(2, maker.typed.SelectedIndex)
                   Assert.Equal(2, maker.typeg.SelectedIndex)
                   maker.grgename.Text = "h"
                   Assert.Equal("1, 2, 3, 4, 5, 6, 7, 8, 4, 16, h", maker.result.Text)
                   maker.typed.SelectedIndex = 0
                   maker.typeg.SelectedIndex = 1
                   Assert.Equal("1, 2, 3, 4, 5, 6, 7, 8, 1, 5, h", maker.result.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub EditWithNothingSelectedAsksAndTheLineIsStillRebuilt()
        Ui.Run(Sub()
                   Dim maker = Ui.Forms.zone
                   maker.Show()
                   maker.cusname.Text = "a"
                   maker.Button7.PerformClick()
                   maker.lst.SelectedIndex = -1
                   Assert.Single(Ui.Answering(Sub() maker.bedit.PerformClick(), DialogResult.OK))
                   Assert.Equal("Add Line", maker.Button7.Text)
                   maker.cusname.Text = "b"
                   Assert.StartsWith("b, 0, ", maker.result.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub WithoutItsSectionRetrieveFindsNothingAndCloseAppendsOne()
        Ui.Run(Sub()
                   Ui.OpenIpl("inst" & vbCrLf & "end" & vbCrLf)
                   Dim maker = Ui.Forms.zone
                   maker.Show()
                   Ui.Answering(Sub() maker.Retr.PerformClick(), DialogResult.OK)
                   Assert.True(maker.Retr.Enabled)
                   maker.cusname.Text = "a"
                   Dim line As String = maker.result.Text
                   maker.Button7.PerformClick()
                   maker.Close()
                   Assert.Equal({"inst", "end", "zone", line, "end", ""}, Ui.Forms.iplmain.mText1.Lines)
               End Sub)
    End Sub

    <Fact>
    Public Sub ClosingDuringAnEditKeepsTheLine()
        Ui.Run(Sub()
                   Ui.OpenIpl("grge" & vbCrLf & "1,2,3,4,5,6,7,8,1,2,g" & vbCrLf & "end" & vbCrLf)
                   Dim maker = Ui.Forms.grge
                   RetrieveAndEdit(maker, maker.Retr, maker.lst, maker.bedit)
                   maker.Close()
                   Assert.Equal({"grge", "1,2,3,4,5,6,7,8,1,2,g", "end", ""}, Ui.Forms.iplmain.mText1.Lines)
               End Sub)
    End Sub

    <Fact>
    Public Sub DeleteAsksAndRemovesOnlyOnYes()
        Ui.Run(Sub()
                   Dim maker = Ui.Forms.enex
                   maker.Show()
                   maker.lst.Items.Add("1, 2")
                   maker.lst.SelectedIndex = 0
                   Ui.Answering(Sub() maker.bdel.PerformClick(), DialogResult.No)
                   Assert.Equal(1, maker.lst.Items.Count)
                   Ui.Answering(Sub() maker.bdel.PerformClick(), DialogResult.Yes)
                   Assert.Equal(0, maker.lst.Items.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub HelpButtonsEachShowABox()
        Ui.Run(Sub()
                   Ui.Forms.enex.Show()
                   Ui.Forms.grge.Show()
                   Dim boxes = Ui.Answering(Sub()
                                                Ui.Forms.enex.Button3.PerformClick()
                                                Ui.Forms.enex.Button4.PerformClick()
                                                Ui.Forms.enex.Button6.PerformClick()
                                                Ui.Forms.grge.Button1.PerformClick()
                                            End Sub, DialogResult.OK)
                   Assert.Equal(4, boxes.Count)
               End Sub)
    End Sub
End Class
