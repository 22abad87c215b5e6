''' <summary>
''' Drives the main window through its menus and checks the text in mText1 and in the files it
''' writes. Each fact gets fresh form instances from Ui.Run, opens files through Ui.OpenIpl and
''' answers each modal dialog through Ui.Answering. The expected texts use LF breaks, because mText1
''' turns the CRLF of an opened file into LF. Lines ends with an empty entry because each text ends
''' with a line break.
''' </summary>
Public Class MainWindowTests
    <Fact>
    Public Sub OpenThenSaveWritesTheEditedTextBack()
        Ui.Run(Sub()
                   Dim path As String = Ui.OpenIpl("inst" & vbCrLf & "end" & vbCrLf)
                   Dim main = Ui.Forms.iplmain
                   ' Open reads the CRLF file, and mText1 keeps each break as a single LF; Open
                   ' also enables Save, which is MenuItem7.
                   Assert.Equal("inst" & vbLf & "end" & vbLf, main.mText1.Text)
                   Assert.True(main.MenuItem7.Enabled)
                   main.mText1.Text = "inst" & vbLf & "1, 2" & vbLf & "end" & vbLf
                   ' Save writes to the path that Open set, so the file reads back exactly as
                   ' mText1 holds it, LF breaks included.
                   main.MenuItem7.PerformClick()
                   Assert.Equal("inst" & vbLf & "1, 2" & vbLf & "end" & vbLf, IO.File.ReadAllText(path))
               End Sub)
    End Sub

    <Fact>
    Public Sub SaveAsWritesTheChosenFileAndOffersSave()
        ' The path is built outside Ui.Run, so the file can still be read after the thread has
        ' ended and its forms are disposed.
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".ipl")
        Ui.Run(Sub()
                   Dim main = Ui.Forms.iplmain
                   main.Show()
                   ' Save stays disabled until Open or Save As has given it a file name.
                   Assert.False(main.MenuItem7.Enabled)
                   main.mText1.Text = "zone" & vbLf & "end" & vbLf
                   main.SaveFileDialog1.FileName = path
                   ' Answered OK, Save As takes the preset FileName, enables Save and writes the
                   ' file through it.
                   Ui.Answering(Sub() main.MenuItem3.PerformClick(), DialogResult.OK)
                   Assert.True(main.MenuItem7.Enabled)
               End Sub)
        Assert.Equal("zone" & vbLf & "end" & vbLf, IO.File.ReadAllText(path))
    End Sub

    <Fact>
    Public Sub ToolsMenuOpensEachWindow()
        Ui.Run(Sub()
                   Dim main = Ui.Forms.iplmain
                   main.Show()
                   main.MenuItem6.PerformClick()
                   main.MenuItem8.PerformClick()
                   main.MenuItem9.PerformClick()
                   main.MenuItem10.PerformClick()
                   Assert.True(Ui.Forms.enex.Visible)
                   Assert.True(Ui.Forms.grge.Visible)
                   Assert.True(Ui.Forms.zone.Visible)
                   Assert.True(Ui.Forms.Vehiclesp.Visible)
                   ' enex opened from the Tools menu with no file loaded shows its Retr button
                   ' disabled.
                   Assert.False(Ui.Forms.enex.Retr.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub RetrieveOfEqualLengthLinesEndsAndMovesThem()
        Ui.Run(Sub()
                   ' Both data lines are four characters long; Retrieve moves them into lst and
                   ' leaves the "# note" line and the section markers in mText1.
                   Ui.OpenIpl("enex" & vbCrLf & "1, 2" & vbCrLf & "# note" & vbCrLf & "3, 4" & vbCrLf & "end" & vbCrLf)
                   Dim maker = Ui.Forms.enex
                   maker.Show()
                   Ui.Answering(Sub() maker.Retr.PerformClick(), DialogResult.OK)
                   Assert.Equal({"1, 2", "3, 4"}, maker.lst.Items.Cast(Of String)())
                   Assert.Equal("enex" & vbLf & "# note" & vbLf & "end" & vbLf, Ui.Forms.iplmain.mText1.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub WriteBackKeepsTheHeaderOnItsOwnLine()
        Ui.Run(Sub()
                   Ui.OpenIpl("grge" & vbCrLf & "end" & vbCrLf)
                   Dim maker = Ui.Forms.grge
                   maker.Show()
                   maker.grgename.Text = "g1"
                   Dim line As String = maker.result.Text
                   maker.Button7.PerformClick()
                   maker.Close()
                   ' The new line goes between the header and end, each on a line of its own; the
                   ' last empty entry comes from the closing LF.
                   Assert.Equal({"grge", line, "end", ""}, Ui.Forms.iplmain.mText1.Lines)
               End Sub)
    End Sub
End Class
