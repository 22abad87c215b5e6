''' <summary>
''' Exercises the three line makers, enex, grge and zone. Each takes the lines of its section from
''' mText1 into its list lst, rebuilds the line in result from its fields and writes the list back
''' into mText1 when it closes. Retr retrieves the section. bedit takes the selected line out of lst
''' to edit it and turns Button7 from Add Line into OK, while a double-click loads a line's fields
''' and leaves the line in the list. The helpers run these steps on any maker through the controls
''' passed to them, and Ui.Answering closes the message boxes that the steps open.
''' </summary>
Public Class MakerTests
    ''' <summary>
    ''' Shows a maker, retrieves its section from the main window and takes the first line to edit.
    ''' </summary>
    Private Shared Sub RetrieveAndEdit(ByVal maker As Form, ByVal retr As Button, ByVal lst As ListBox, ByVal bedit As Button)
        maker.Show()
        ' Any modal box that Retr opens is answered OK, so the retrieve finishes and lst is filled
        ' before a line is chosen.
        Ui.Answering(Sub() retr.PerformClick(), DialogResult.OK)
        lst.SelectedIndex = 0
        ' bedit removes the selected line from lst and loads its fields, and Button7 reads OK
        ' until the edit is finished.
        bedit.PerformClick()
    End Sub

    ''' <summary>
    ''' Shows a maker, names its line "a", adds it with Add Line and takes the list's first line to
    ''' edit; returns that line.
    ''' </summary>
    Private Shared Function AddAndEdit(ByVal maker As Form, ByVal name As TextBox, ByVal result As TextBox, ByVal add As Button, ByVal lst As ListBox, ByVal bedit As Button) As String
        maker.Show()
        name.Text = "a"
        ' While Button7 reads Add Line, a click appends the line rebuilt from the fields, here one
        ' named "a".
        add.PerformClick()
        lst.SelectedIndex = 0
        bedit.PerformClick()
        Return result.Text
    End Function

    ''' <summary>
    ''' Adds a line twice, takes the first copy out to edit, renames it and double-clicks the other;
    ''' the edited line must stay in the list.
    ''' </summary>
    Private Shared Sub DoubleClickDuringAnEdit(ByVal maker As Form, ByVal name As TextBox, ByVal result As TextBox, ByVal add As Button, ByVal lst As ListBox, ByVal bedit As Button)
        maker.Show()
        name.Text = "a"
        add.PerformClick()
        ' AddAndEdit adds a second copy and takes the first out, so lst holds one line while the
        ' edit is pending.
        AddAndEdit(maker, name, result, add, lst, bedit)
        name.Text = "h"
        ' It is captured after the rename, so it is the rebuilt line with "h" in it and matches
        ' neither listed copy.
        Dim edited As String = result.Text
        lst.SelectedIndex = 0
        ' A double-click on the remaining copy while the edit is pending must not lose the edited
        ' line; that line has to end up in lst.
        Ui.Raise(lst, "OnDoubleClick")
        Assert.Contains(edited, lst.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub EnexRetrieveEditOkAndCloseWritesTheEditedLine()
        Ui.Run(Sub()
                   ' An enex line has 18 comma-separated fields, and the name is the 14th.
                   Ui.OpenIpl("enex" & vbCrLf & "1, 2, 3, 0, 4, 5, 8, 6, 7, 9, 90, 10, 11, name, 29, 12, 13, 14" & vbCrLf & "end" & vbCrLf)
                   Dim maker = Ui.Forms.enex
                   RetrieveAndEdit(maker, maker.Retr, maker.lst, maker.bedit)
                   Assert.Equal(0, maker.lst.Items.Count)
                   Assert.Equal("OK", maker.Button7.Text)
                   maker.nme.Text = "home"
                   maker.Button7.PerformClick()
                   Assert.Equal("Add Line", maker.Button7.Text)
                   maker.Close()
                   ' OK puts the edited line back, and Close writes it between the header and end.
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
                   ' The line was stored without spaces but comes back with ", " between its
                   ' fields, because the rename rebuilds it from the fields.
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
                   ' Only the last field, gxtname, changes; every other field is written back as
                   ' it was read.
                   Assert.Equal({"zone", "a, 0, 1, 2, 3, 4, 5, 6, 1, c", "end", ""}, Ui.Forms.iplmain.mText1.Lines)
               End Sub)
    End Sub

    <Fact>
    Public Sub EnexRotationAndSkyCodesAreReadAndWrittenInFieldOrder()
        Ui.Run(Sub()
                   Dim maker = Ui.Forms.enex
                   maker.Show()
                   ' Fields 7, 11, 15 and 18 hold 2, 0, 25 and 14; the asserts below show how each
                   ' of them is read and rewritten.
                   maker.lst.Items.Add("1, 2, 3, 0, 4, 5, 2, 6, 7, 9, 0, 10, 11, n, 25, 12, 13, 14")
                   maker.lst.SelectedIndex = 0
                   Ui.Raise(maker.lst, "OnDoubleClick")
                   Assert.Equal(1, maker.lst.Items.Count)
                   Assert.Equal("0", maker.rexit.Text)
                   maker.timeof.Text = "15"
                   ' Retyping timeof rebuilds the line. Field 18 becomes 15 and field 7 is written
                   ' as 8 in place of 2, while rotation 0 and sky code 25 stay.
                   Assert.Equal("1, 2, 3, 0, 4, 5, 8, 6, 7, 9, 0, 10, 11, n, 25, 12, 13, 15", maker.result.Text)
                   maker.rexit.SelectedIndex = 2
                   maker.sky.SelectedIndex = 1
                   ' rexit index 2 writes 180 into field 11, and sky index 1 writes 29 into field
                   ' 15.
                   Assert.Equal("1, 2, 3, 0, 4, 5, 8, 6, 7, 9, 180, 10, 11, n, 29, 12, 13, 15", maker.result.Text)
                   maker.rexit.SelectedIndex = 4
                   maker.rexittxt.Text = "45"
                   ' With rexit at index 4, field 11 is taken from the free text in rexittxt, here
                   ' 45.
                   Assert.Equal("1, 2, 3, 0, 4, 5, 8, 6, 7, 9, 45, 10, 11, n, 29, 12, 13, 15", maker.result.Text)
                   maker.lst.Items.Add("1, 2, 3, 0, 4, 5, 8, 6, 7, 9, 60, 10, 11, n, 3, 12, 13, 14")
                   maker.lst.SelectedIndex = 1
                   Ui.Raise(maker.lst, "OnDoubleClick")
                   maker.timeof.Text = "16"
                   ' Rotation 60 and sky code 3 of the second line are kept as read, so loading a
                   ' line replaces the choices left over from the first.
                   Assert.Equal("1, 2, 3, 0, 4, 5, 8, 6, 7, 9, 60, 10, 11, n, 3, 12, 13, 16", maker.result.Text)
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
                   ' Field 9, which is 4, selects door type index 2, and field 10, which is 16,
                   ' selects garage type index 2.
                   Assert.Equal(2, maker.typed.SelectedIndex)
                   Assert.Equal(2, maker.typeg.SelectedIndex)
                   maker.grgename.Text = "h"
                   Assert.Equal("1, 2, 3, 4, 5, 6, 7, 8, 4, 16, h", maker.result.Text)
                   maker.typed.SelectedIndex = 0
                   maker.typeg.SelectedIndex = 1
                   ' Door type index 0 writes 1 into field 9, and garage type index 1 writes 5
                   ' into field 10.
                   Assert.Equal("1, 2, 3, 4, 5, 6, 7, 8, 1, 5, h", maker.result.Text)
                   maker.lst.Items.Add("1,2,3,4,5,6,7,8,3,24,g")
                   maker.lst.SelectedIndex = 1
                   Ui.Raise(maker.lst, "OnDoubleClick")
                   maker.grgename.Text = "h"
                   ' Codes 3 and 24 of the second line come through a rebuild unchanged, although
                   ' the combos were last set for the first line.
                   Assert.Equal("1, 2, 3, 4, 5, 6, 7, 8, 3, 24, h", maker.result.Text)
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
                   ' With no line selected, bedit shows exactly one box and starts no edit, so
                   ' Button7 still reads Add Line.
                   Assert.Single(Ui.Answering(Sub() maker.bedit.PerformClick(), DialogResult.OK))
                   Assert.Equal("Add Line", maker.Button7.Text)
                   maker.cusname.Text = "b"
                   ' The fields still drive result, so the rename rebuilds the line with the new
                   ' first field.
                   Assert.StartsWith("b, 0, ", maker.result.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub WithoutItsSectionRetrieveFindsNothingAndCloseAppendsOne()
        Ui.Run(Sub()
                   Ui.OpenIpl("inst" & vbCrLf & "end" & vbCrLf)
                   Dim maker = Ui.Forms.zone
                   maker.Show()
                   ' The file has no zone section, so Retr finds nothing, shows a box and stays
                   ' enabled.
                   Ui.Answering(Sub() maker.Retr.PerformClick(), DialogResult.OK)
                   Assert.True(maker.Retr.Enabled)
                   maker.cusname.Text = "a"
                   Dim line As String = maker.result.Text
                   maker.Button7.PerformClick()
                   maker.Close()
                   ' Closing appends a new zone section after the file's own end and puts the line
                   ' from lst in it.
                   Assert.Equal({"inst", "end", "zone", line, "end", ""}, Ui.Forms.iplmain.mText1.Lines)
               End Sub)
    End Sub

    <Fact>
    Public Sub ClosingDuringAnEditKeepsTheLine()
        Ui.Run(Sub()
                   Ui.OpenIpl("grge" & vbCrLf & "1,2,3,4,5,6,7,8,1,2,g" & vbCrLf & "end" & vbCrLf)
                   Dim maker = Ui.Forms.grge
                   RetrieveAndEdit(maker, maker.Retr, maker.lst, maker.bedit)
                   ' Closing in the middle of an edit writes the taken-out line back as it was
                   ' read, without the spaces a rebuild would add.
                   maker.Close()
                   Assert.Equal({"grge", "1,2,3,4,5,6,7,8,1,2,g", "end", ""}, Ui.Forms.iplmain.mText1.Lines)
               End Sub)
    End Sub

    <Fact>
    Public Sub ClosingDuringAnEditWithoutItsSectionAppendsTheLine()
        Ui.Run(Sub()
                   Ui.OpenIpl("inst" & vbCrLf & "end" & vbCrLf)
                   Dim enex = Ui.Forms.enex
                   Dim enexLine As String = AddAndEdit(enex, enex.nme, enex.result, enex.Button7, enex.lst, enex.bedit)
                   enex.Close()
                   Dim grge = Ui.Forms.grge
                   Dim grgeLine As String = AddAndEdit(grge, grge.grgename, grge.result, grge.Button7, grge.lst, grge.bedit)
                   grge.Close()
                   Dim zone = Ui.Forms.zone
                   Dim zoneLine As String = AddAndEdit(zone, zone.cusname, zone.result, zone.Button7, zone.lst, zone.bedit)
                   zone.Close()
                   ' The makers append their sections in the order they were closed, each holding
                   ' the line that was out for editing.
                   Assert.Equal({"inst", "end", "enex", enexLine, "end", "grge", grgeLine, "end", "zone", zoneLine, "end", ""}, Ui.Forms.iplmain.mText1.Lines)
               End Sub)
    End Sub

    <Fact>
    Public Sub ZoneWriteBackTakesOnlyAWholeMarkerLine()
        Ui.Run(Sub()
                   ' The header has leading spaces; after retrieve and close it is written back as
                   ' a bare "zone" line.
                   Ui.OpenIpl("  zone" & vbCrLf & "a, 0, 1, 2, 3, 4, 5, 6, 1, b" & vbCrLf & "end" & vbCrLf)
                   Dim maker = Ui.Forms.zone
                   maker.Show()
                   Ui.Answering(Sub() maker.Retr.PerformClick(), DialogResult.OK)
                   maker.Close()
                   Assert.Equal({"zone", "a, 0, 1, 2, 3, 4, 5, 6, 1, b", "end", ""}, Ui.Forms.iplmain.mText1.Lines)
                   ' "ozone" has the marker inside a data line and the text has no final break,
                   ' yet closing still appends a new section on lines of its own.
                   Ui.OpenIpl("inst" & vbCrLf & "1, ozone" & vbCrLf & "end")
                   maker = Ui.Forms.zone
                   maker.Show()
                   maker.lst.Items.Add("a, 0, 1, 2, 3, 4, 5, 6, 1, b")
                   maker.Close()
                   Assert.Equal({"inst", "1, ozone", "end", "zone", "a, 0, 1, 2, 3, 4, 5, 6, 1, b", "end", ""}, Ui.Forms.iplmain.mText1.Lines)
               End Sub)
    End Sub

    <Fact>
    Public Sub DoubleClickDuringAnEditKeepsTheEditedLine()
        Ui.Run(Sub()
                   Dim enex = Ui.Forms.enex
                   DoubleClickDuringAnEdit(enex, enex.nme, enex.result, enex.Button7, enex.lst, enex.bedit)
                   Dim grge = Ui.Forms.grge
                   DoubleClickDuringAnEdit(grge, grge.grgename, grge.result, grge.Button7, grge.lst, grge.bedit)
                   Dim zone = Ui.Forms.zone
                   DoubleClickDuringAnEdit(zone, zone.cusname, zone.result, zone.Button7, zone.lst, zone.bedit)
               End Sub)
    End Sub

    <Fact>
    Public Sub DoubleClickOnANonNumericCodeShowsTheMessageAndKeepsRebuilding()
        Ui.Run(Sub()
                   Dim garage = Ui.Forms.grge
                   garage.Show()
                   garage.lst.Items.Add("1,2,3,4,5,6,7,8,x,2,g")
                   garage.lst.SelectedIndex = 0
                   ' A non-numeric code in field 9 brings up exactly one message box.
                   Assert.Single(Ui.Answering(Sub() Ui.Raise(garage.lst, "OnDoubleClick"), DialogResult.OK))
                   garage.grgename.Text = "h"
                   ' After that message the fields still rebuild result, starting with the first
                   ' three codes.
                   Assert.StartsWith("1, 2, 3, ", garage.result.Text)
                   Dim maker = Ui.Forms.enex
                   maker.Show()
                   maker.lst.Items.Add("1, 2, 3, 0, 4, 5, 8, 6, 7, 9, x, 10, 11, n, 29, 12, 13, 14")
                   maker.lst.SelectedIndex = 0
                   Assert.Single(Ui.Answering(Sub() Ui.Raise(maker.lst, "OnDoubleClick"), DialogResult.OK))
                   maker.nme.Text = "m"
                   ' enex behaves the same way with a non-numeric rotation in field 11.
                   Assert.StartsWith("1, 2, 3, 0, 4, 5, 8, ", maker.result.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub DeleteAsksAndRemovesOnlyOnYes()
        Ui.Run(Sub()
                   Dim maker = Ui.Forms.enex
                   maker.Show()
                   maker.lst.Items.Add("1, 2")
                   maker.lst.SelectedIndex = 0
                   ' Delete asks first; the answer No keeps the line and Yes removes it.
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
                   ' Ui.Answering returns one title for each box it answered, so a count of four
                   ' means each help button opened a box of its own.
                   Assert.Equal(4, boxes.Count)
               End Sub)
    End Sub
End Class
