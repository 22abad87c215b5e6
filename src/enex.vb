''' <summary>
''' Builds comma-separated IPL lines of 18 fields from the form's input boxes, collects them in lst,
''' and on closing writes the list into iplmain.mText1 under an "enex" line. Each box change
''' rebuilds result.Text in one fixed field order. bedit_Click and lst_DoubleClick parse a listed
''' line back into the boxes in that same order, with chk raised so the rebuild handlers stay quiet
''' meanwhile. Retr_Click moves lines out of the "enex" to "end" blocks of the main text into lst,
''' and enex_FormClosing puts them all back. Button7 reading "OK" marks a line taken out by
''' bedit_Click and not yet returned.
''' </summary>
Public Class enex
    ''' <summary>
    ''' enx and rotex hold the sky code and the rotation read from a parsed line, converted to
    ''' Integer from the field text. skyid and rotation are the values written as the 15th and 11th
    ''' fields of every built line. All start at 0, so a line built before any selection carries 0
    ''' in both.
    ''' </summary>
    Private enx, rotex, skyid, rotation As Integer
    ''' <summary>
    ''' Counts of lines added and edited through Button7_Click, shown together in lblmsg. They only
    ''' grow; bdel_Click does not lower them.
    ''' </summary>
    Private nmbr, nmbre As Integer
    ''' <summary>
    ''' True while a line is being parsed into the boxes. Each rebuild handler checks it, because a
    ''' rebuild from half-filled boxes would overwrite result.Text while the parser is still reading
    ''' it.
    ''' </summary>
    Dim chk As Boolean

    ''' <summary>
    ''' Closing runs enex_FormClosing, which writes the list back to the main text, so this button
    ''' and the window's own close box have the same effect.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub enex_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' The check uses Trim and ToLower, so a header typed in capitals or with spaces around it
        ' still counts as the "enex" line.
        If Array.Exists(iplmain.mText1.Lines, Function(l) l.Trim().ToLower() = "enex") Then
            Dim I As Integer
            Dim s As String
            ' Lines is read again on every pass. The loop leaves at the first match, so the text
            ' changed by the replacement is never scanned.
            For I = 0 To iplmain.mText1.Lines.Length - 1
                s = iplmain.mText1.Lines(I)
                ' The first line equal to "enex", ignoring case and surrounding spaces, is replaced
                ' by the header plus the whole list. The "end" line below it is left in place.
                If s.Trim().ToLower() = "enex" Then
                    ' The selection spans only the line's own characters, so the line break after
                    ' it is kept and the inserted block ends where the old header line ended.
                    iplmain.mText1.SelectionStart = iplmain.mText1.GetFirstCharIndexFromLine(I)
                    iplmain.mText1.SelectionLength = s.Length
                    Dim mText, nText As String
                    mText = ""
                    nText = ""
                    ' List items are joined with vbLf, while the header is separated from them
                    ' with vbCr. No separator follows the last item, so it meets the existing line
                    ' break after the header.
                    For S1 As Integer = 0 To lst.Items.Count - 1
                        If S1 = lst.Items.Count - 1 Then
                            nText = nText + lst.Items(S1)
                        Else
                            nText = nText + lst.Items(S1) & vbLf
                        End If
                    Next
                    ' "OK" means a line taken out by bedit_Click is still only in the boxes.
                    ' Appending result.Text keeps it from being lost when the form closes in the
                    ' middle of an edit.
                    If Button7.Text = "OK" Then
                        ' With an empty list, nText then starts with vbLf, so an empty line sits
                        ' between the header and the pending line.
                        nText = nText + vbLf + result.Text
                    End If
                    ' With an empty list and no pending edit, "enex" is written over itself and
                    ' the main text does not change.
                    If nText.Trim = "" Then
                        mText = "enex"
                    Else
                        mText = "enex" + vbCr + nText
                    End If
                    ' Assigning SelectedText replaces the selected header line with the whole
                    ' block in one step.
                    iplmain.mText1.SelectedText = mText
                    Exit For
                End If
            Next
        Else
            ' With no "enex" line at all, a new block with its own "end" line is appended at the
            ' end of the main text.
            Dim s1, mText As String
            s1 = ""
            mText = ""
            For S2 As Integer = 0 To lst.Items.Count - 1
                If S2 = lst.Items.Count - 1 Then
                    mText = mText + lst.Items(S2)
                Else
                    mText = mText + lst.Items(S2) & vbLf
                End If
            Next
            If Button7.Text = "OK" Then
                mText = mText + vbLf + result.Text
            End If
            ' With an empty list and no pending edit, an empty block is appended: "enex", vbCr,
            ' "end", vbCr.
            If mText = "" Then
                s1 = "enex" + vbCr + "end" + vbCr
            Else
                s1 = "enex" + vbCr + mText + vbCr + "end" + vbCr
            End If
            ' A last line without a line break would otherwise run into the new "enex" line.
            If iplmain.mText1.Text <> "" And Not iplmain.mText1.Text.EndsWith(vbLf) Then s1 = vbCr + s1
            ' The new block already ends with its own "end" line, so Retr_Click can later read it
            ' back like any other block.
            iplmain.mText1.Text += s1
        End If
    End Sub
    Private Sub enex_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Retr is switched on only here, and Retr_Click switches it off after a successful run, so
        ' lines can be pulled from the main text once while this form is open.
        If iplmain.MenuItem7.Enabled = True Then
            Retr.Enabled = True
        End If

        ' The direction pictures and the custom rotation box stay hidden until rexit has a
        ' selection or a loaded line sets one.
        PictureBox8.Visible = False
        PictureBox7.Visible = False
        PictureBox10.Visible = False
        PictureBox5.Visible = False
        rexittxt.Visible = False

    End Sub

    ''' <summary>
    ''' Sets rotation, which is the value the built line carries; the label text itself is never
    ''' written. "Other" (index 4) leaves rotation as it is, and rexittxt_TextChanged sets it
    ''' instead.
    ''' </summary>
    Private Sub rexit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rexit.SelectedIndexChanged
        If rexit.SelectedIndex = 2 Then
            PictureBox8.Visible = True
            PictureBox7.Visible = False
            PictureBox10.Visible = False
            PictureBox5.Visible = False
            rexittxt.Visible = False
            rotation = 180
        ElseIf rexit.SelectedIndex = 1 Then
            PictureBox8.Visible = False
            PictureBox7.Visible = True
            PictureBox10.Visible = False
            PictureBox5.Visible = False
            rexittxt.Visible = False
            rotation = 90
        ElseIf rexit.SelectedIndex = 0 Then
            PictureBox8.Visible = False
            PictureBox7.Visible = False
            PictureBox10.Visible = True
            PictureBox5.Visible = False
            rexittxt.Visible = False
            rotation = 0
        ElseIf rexit.SelectedIndex = 3 Then
            PictureBox8.Visible = False
            PictureBox7.Visible = False
            PictureBox10.Visible = False
            PictureBox5.Visible = True
            rexittxt.Visible = False
            rotation = 270
        ElseIf rexit.SelectedIndex = 4 Then
            PictureBox8.Visible = False
            PictureBox7.Visible = False
            PictureBox10.Visible = False
            PictureBox5.Visible = False
            rexittxt.Visible = True
            ' Focus goes to rexittxt so that a custom rotation can be typed at once.
            rexittxt.Focus()
        End If
        ' The visibility and rotation updates above run even while chk is True. Only the rebuild
        ' of result.Text waits.
        If chk = False Then
            ' The line is xcord, ycord, zcord, renttxt, radentx, radenty, a fixed 8, xcord1,
            ' ycord1, zcord1, rotation, tno, type, nme, skyid, flag, timeon and timeof, joined by
            ' ", ". With xcord "1", ycord "2", zcord "3" and rotation 90, it begins "1, 2, 3, "
            ' and its 11th field reads "90". This order must match both parsers and every copy of
            ' this expression in the other handlers.
            result.Text = xcord.Text + ", " + ycord.Text + ", " + zcord.Text + ", " + renttxt.Text + ", " + radentx.Text + ", " + radenty.Text + ", 8, " + xcord1.Text + ", " + ycord1.Text + ", " + zcord1.Text + ", " + rotation.ToString + ", " + tno.Text + ", " + type.Text + ", " + nme.Text + ", " + skyid.ToString + ", " + flag.Text + ", " + timeon.Text + ", " + timeof.Text
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        MsgBox("Default is 2 or 8, Its Unknown", MsgBoxStyle.OkOnly, "HELP!")
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        MsgBox("Default is 0, probably unknown", MsgBoxStyle.OkOnly, "HELP!")
    End Sub

    ''' <summary>
    ''' Only letters are blocked, so digits, signs, dots, spaces and commas pass. A comma typed into
    ''' any box adds a field to the built line and shifts every later field when the line is parsed
    ''' back. The same filter is repeated for each box below.
    ''' </summary>
    Private Sub xcord_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles xcord.KeyPress
        If Char.IsLetter(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub
    Private Sub xcord1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles xcord1.KeyPress
        If Char.IsLetter(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub
    Private Sub ycord_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ycord.KeyPress
        If Char.IsLetter(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub
    Private Sub ycord1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ycord1.KeyPress
        If Char.IsLetter(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub
    Private Sub zcord_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles zcord.KeyPress
        If Char.IsLetter(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub
    Private Sub zcord1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles zcord1.KeyPress
        If Char.IsLetter(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub
    Private Sub radentx_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles radentx.KeyPress
        If Char.IsLetter(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub
    Private Sub radenty_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles radenty.KeyPress
        If Char.IsLetter(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub
    Private Sub renttxt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles renttxt.KeyPress
        If Char.IsLetter(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' rexittxt has the same filter, and its text is read with Val, so anything after the leading
    ''' number, such as the part after a comma, does not reach rotation.
    ''' </summary>
    Private Sub rexittxt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rexittxt.KeyPress
        If Char.IsLetter(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub
    Private Sub timeof_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles timeof.KeyPress
        If Char.IsLetter(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub
    Private Sub timeon_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles timeon.KeyPress
        If Char.IsLetter(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub
    Private Sub tno_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tno.KeyPress
        If Char.IsLetter(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub
    Private Sub type_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles type.KeyPress
        If Char.IsLetter(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub
    Private Sub flag_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles flag.KeyPress
        If Char.IsLetter(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Nothing reacts to result changing, so text placed in result.Text other than by a rebuild is
    ''' not parsed back into the boxes. Button7_Click adds it as it stands, and the next rebuild
    ''' replaces it.
    ''' </summary>
    Private Sub result_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles result.TextChanged

    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' A rebuild always fills result with commas, so it is empty only before any rebuild or
        ' after a load with nothing selected in lst.
        If result.Text = "" Then
            MsgBox("IPL line not found.", MsgBoxStyle.Information)
            Exit Sub
        End If
        If Button7.Text = "Add Line" Then
            nmbr = nmbr + 1
            lblmsg.Text = nmbr.ToString + " IPL line(s) added" + Environment.NewLine + nmbre.ToString + " IPL line(s) edited"
            bedit.Enabled = True
            ' The line is added as it stands; nothing checks for an existing copy, so pressing the
            ' button again adds the same line again.
            lst.Items.Add(result.Text)
        Else
            If Button7.Text = "OK" Then
                nmbre = nmbre + 1
                lblmsg.Text = nmbr.ToString + " IPL line(s) added" + Environment.NewLine + nmbre.ToString + " IPL line(s) edited"
                bedit.Enabled = True
                ' The edited line goes to the end of lst, not back to the position bedit_Click
                ' removed it from.
                lst.Items.Add(result.Text)
                ' Back in "Add Line" mode, enex_FormClosing stops appending result.Text, since the
                ' line is now in lst.
                Button7.Text = "Add Line"
            End If
        End If
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        MsgBox("Value   Description" + Environment.NewLine + "1          Only used for interior markers" + Environment.NewLine + "2          Used mostly for interior markers; also Big Ear & LS Skyscraper" + Environment.NewLine + "4          Used with almost all exterior markers that link to interiors" + Environment.NewLine + "8          Used with unlockable non-mission interior markers" + Environment.NewLine + "32        Marker transports cars" + Environment.NewLine + "64        Marker transports bikes/motorcycles" + Environment.NewLine + Environment.NewLine + "To use above type(s) , add the value of the type(s) in the previous value of the type." + Environment.NewLine + "eg. 15(previous)+32(for transport cars)=47(new value of type)")
    End Sub

    Private Sub bdel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bdel.Click

        ' With nothing selected, SelectedItem is Nothing, which this comparison treats as equal to
        ' "". The message therefore covers both no selection and an empty item, such as a blank
        ' line taken by Retr_Click.
        If lst.SelectedItem = "" Then
            MsgBox("Please Select Line First.", MsgBoxStyle.Information)
            Exit Sub
        End If
        Select Case MessageBox.Show("Do You Want To Delete This Line?", "IPL HELPER", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            Case System.Windows.Forms.DialogResult.Yes
                ' Remove looks the item up by value, so with duplicate lines the first copy is
                ' removed, which leaves the same text in lst either way.
                lst.Items.Remove(lst.SelectedItem)
            Case System.Windows.Forms.DialogResult.No

        End Select
    End Sub

    ''' <summary>
    ''' Only loads the selected line into the boxes. The line stays in lst and Button7 stays in "Add
    ''' Line" mode, so adding it afterwards produces a second copy. A line still being edited first
    ''' goes back into lst as OK would.
    ''' </summary>
    Private Sub lst_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lst.DoubleClick
        If Button7.Text = "OK" Then Button7_Click(sender, e)
        chk = True
        Dim I, J As Integer
        Dim s As Integer
        Dim s1 As Integer
        Dim z As String
        Dim k As Integer
        Try
            ' With nothing selected, this sets result.Text to empty, so the loop below does not
            ' run and the boxes keep their earlier values.
            result.Text = lst.SelectedItem
            ' The length is taken once, so result.Text must not change during the loop, which chk
            ' ensures.
            s = Len(result.Text)
            ' Each comma ends one field. J counts the commas seen so far and k is the position
            ' just after the previous comma, so the field between them is Mid(result.Text, k, I -
            ' k).
            For I = 1 To s
                z = Mid(result.Text, I, 1)
                ' In "a, bb, c" the first comma is at 2, which gives xcord "a" and k 3. The next
                ' comma is at 6, so s1 is 3 and Mid returns " bb", which is trimmed to "bb".
                If z = "," Then
                    If J = 0 Then
                        ' Only this first field is not trimmed, so spaces before it stay in xcord.
                        xcord.Text = Mid(result.Text, 1, I - 1)
                        k = I + 1
                        J = J + 1
                    ElseIf J = 1 Then
                        s1 = I - k
                        ycord.Text = Mid(result.Text, k, s1)
                        ycord.Text = ycord.Text.Trim()
                        k = I + 1
                        J = J + 1
                    ElseIf J = 2 Then
                        s1 = I - k
                        zcord.Text = Mid(result.Text, k, s1)
                        zcord.Text = zcord.Text.Trim()
                        k = I + 1
                        J = J + 1
                    ElseIf J = 3 Then
                        s1 = I - k
                        renttxt.Text = Mid(result.Text, k, s1)
                        renttxt.Text = renttxt.Text.Trim()
                        k = I + 1
                        J = J + 1
                    ElseIf J = 4 Then
                        s1 = I - k
                        radentx.Text = Mid(result.Text, k, s1)
                        radentx.Text = radentx.Text.Trim()
                        k = I + 1
                        J = J + 1
                    ElseIf J = 5 Then
                        s1 = I - k
                        radenty.Text = Mid(result.Text, k, s1)
                        radenty.Text = radenty.Text.Trim()
                        k = I + 1
                        J = J + 1
                    ElseIf J = 6 Then
                        ' The seventh field is skipped. Every rebuild writes a fixed 8 there, so
                        ' whatever value the loaded line had is replaced once any box changes.
                        k = I + 1
                        J = J + 1
                    ElseIf J = 7 Then
                        s1 = I - k
                        xcord1.Text = Mid(result.Text, k, s1)
                        xcord1.Text = xcord1.Text.Trim()
                        k = I + 1
                        J = J + 1
                    ElseIf J = 8 Then
                        s1 = I - k
                        ycord1.Text = Mid(result.Text, k, s1)
                        ycord1.Text = ycord1.Text.Trim()
                        k = I + 1
                        J = J + 1
                    ElseIf J = 9 Then
                        s1 = I - k
                        zcord1.Text = Mid(result.Text, k, s1)
                        zcord1.Text = zcord1.Text.Trim()
                        k = I + 1
                        J = J + 1
                    ElseIf J = 10 Then
                        s1 = I - k
                        ' rotex is an Integer, so this text is converted implicitly, and a non-numeric
                        ' rotation field raises an exception here, caught below as in bedit_Click.
                        rotex = Mid(result.Text, k, s1)
                        ' rotationex runs with chk still True, so the rexit selection it makes
                        ' updates the pictures and rotation but does not rebuild result.Text.
                        rotationex()
                        k = I + 1
                        J = J + 1
                    ElseIf J = 11 Then
                        s1 = I - k
                        tno.Text = Mid(result.Text, k, s1)
                        tno.Text = tno.Text.Trim()
                        k = I + 1
                        J = J + 1
                    ElseIf J = 12 Then
                        s1 = I - k
                        type.Text = Mid(result.Text, k, s1)
                        type.Text = type.Text.Trim()
                        k = I + 1
                        J = J + 1
                    ElseIf J = 13 Then
                        s1 = I - k
                        ' A comma inside a name is read as a field break and shifts every later
                        ' field by one.
                        nme.Text = Mid(result.Text, k, s1)
                        nme.Text = nme.Text.Trim()
                        k = I + 1
                        J = J + 1
                    ElseIf J = 14 Then
                        s1 = I - k
                        ' Like rotex, enx takes the field through an implicit Integer conversion,
                        ' so a non-numeric sky field also ends in the Catch below.
                        enx = Mid(result.Text, k, s1)
                        ' enxe runs with chk True, so the sky selection it makes sets skyid
                        ' without rebuilding result.Text.
                        enxe()
                        k = I + 1
                        J = J + 1
                    ElseIf J = 15 Then
                        s1 = I - k
                        flag.Text = Mid(result.Text, k, s1)
                        flag.Text = flag.Text.Trim()
                        k = I + 1
                        J = J + 1
                    ElseIf J = 16 Then
                        s1 = I - k
                        timeon.Text = Mid(result.Text, k, s1)
                        timeon.Text = timeon.Text.Trim()
                        k = I + 1
                        J = J + 1
                    End If
                    If J = 17 Then
                        s1 = s - I
                        timeof.Text = Mid(result.Text, k, s1)
                        timeof.Text = timeof.Text.Trim()
                        k = I + 1
                        J = J + 1
                    End If
                End If
            Next
        Catch
            MsgBox("IPL Contains some other characters like '#' or any.Please remove it then use.", MsgBoxStyle.OkOnly)
        End Try
        ' This is reached after the Catch as well, so the rebuild handlers are never left switched
        ' off. result.Text is not rebuilt here, so it still holds the loaded line until a box
        ' changes.
        chk = False
    End Sub

    Private Sub lst_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lst.SelectedIndexChanged
        ' This uses the same comparison with "" as bdel_Click, so no selection or an empty item
        ' leaves Delete disabled.
        If lst.SelectedItem = "" Then
            bdel.Enabled = False
        Else
            bdel.Enabled = True
        End If
    End Sub

    Private Sub Retr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Retr.Click

        Dim s As String
        Dim Ch As Boolean
        Dim i, c As Integer
        c = 0
        ' Ch is True between an "enex" line and the next "end" line, and only lines inside that
        ' span are taken.
        Ch = False
        i = 0
        ' The bound is read again on each pass, because every deletion shortens Lines by one.
        While i <= iplmain.mText1.Lines.Length - 1
            s = iplmain.mText1.Lines(i)
            ' i is advanced before the line is handled, so the line just read sits at index i - 1
            ' below.
            i = i + 1
            If s.Trim() = "enex" Then
                Ch = True
            ElseIf s.Trim() = "end" Then
                Ch = False
            ElseIf Ch = True Then
                ' Lines starting with "#" stay in the text and are not taken. A "#" after leading
                ' spaces does not match, so that line is taken.
                If s.StartsWith("#") Then
                    Continue While
                End If
                ' Lines from every block are gathered into this one list, and enex_FormClosing
                ' writes them all back under the first "enex" line only. Blank lines inside a
                ' block are taken too, as empty items.
                lst.Items.Add(s)
                ' The length covers the line plus one line-break character after it, so the
                ' removal closes the gap. c also serves as the found flag below: it is at least 1
                ' once any line is taken.
                c = s.Length + 1
                ' The selection starts at the line just read. Setting SelectedText to empty then
                ' deletes that line and its break from the main text.
                iplmain.mText1.SelectionStart = iplmain.mText1.GetFirstCharIndexFromLine(i - 1)
                iplmain.mText1.SelectionLength = c
                iplmain.mText1.SelectedText = ""
                ' The following line has moved up into index i - 1, so i is stepped back to read
                ' it next. Without this step, every second line of a block would be skipped.
                i = i - 1
            End If
        End While
        If c = 0 Then
            MsgBox("No Line Found.", MsgBoxStyle.Information)
        Else
            ' The count shown is the size of the whole list, including lines that were added
            ' before Retr_Click ran.
            MsgBox(lst.Items.Count & " Line(s) found." & Environment.NewLine & "The line(s) deleted from IPL and when click on exit all line(s) will add/back automatically to their positions", MsgBoxStyle.Information)
            ' Edit is enabled so that a retrieved line can be loaded into the boxes at once.
            bedit.Enabled = True
            Retr.Enabled = False
        End If

    End Sub

    Private Sub bedit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bedit.Click
        ' As in lst_DoubleClick, chk keeps the rebuild handlers from overwriting result.Text while
        ' its fields are copied into the boxes.
        chk = True
        Try
            If lst.SelectedItem = "" Then
                MsgBox("Please Select Line First.", MsgBoxStyle.Information)
            Else
                Dim I, J As Integer
                Dim s As Integer
                Dim s1 As Integer
                Dim z As String
                Dim k As Integer
                ' The parse below matches lst_DoubleClick field for field. A change to the field
                ' layout has to be made in both parsers and in the rebuild expression.
                result.Text = lst.SelectedItem
                s = Len(result.Text)
                For I = 1 To s
                    z = Mid(result.Text, I, 1)
                    If z = "," Then
                        If J = 0 Then
                            xcord.Text = Mid(result.Text, 1, I - 1)
                            k = I + 1
                            J = J + 1
                        ElseIf J = 1 Then
                            s1 = I - k
                            ycord.Text = Mid(result.Text, k, s1)
                            ycord.Text = ycord.Text.Trim()
                            k = I + 1
                            J = J + 1
                        ElseIf J = 2 Then
                            s1 = I - k
                            zcord.Text = Mid(result.Text, k, s1)
                            zcord.Text = zcord.Text.Trim()
                            k = I + 1
                            J = J + 1
                        ElseIf J = 3 Then
                            s1 = I - k
                            renttxt.Text = Mid(result.Text, k, s1)
                            renttxt.Text = renttxt.Text.Trim()
                            k = I + 1
                            J = J + 1
                        ElseIf J = 4 Then
                            s1 = I - k
                            radentx.Text = Mid(result.Text, k, s1)
                            radentx.Text = radentx.Text.Trim()
                            k = I + 1
                            J = J + 1
                        ElseIf J = 5 Then
                            s1 = I - k
                            radenty.Text = Mid(result.Text, k, s1)
                            radenty.Text = radenty.Text.Trim()
                            k = I + 1
                            J = J + 1
                        ElseIf J = 6 Then
                            k = I + 1
                            J = J + 1
                        ElseIf J = 7 Then
                            s1 = I - k
                            xcord1.Text = Mid(result.Text, k, s1)
                            xcord1.Text = xcord1.Text.Trim()
                            k = I + 1
                            J = J + 1
                        ElseIf J = 8 Then
                            s1 = I - k
                            ycord1.Text = Mid(result.Text, k, s1)
                            ycord1.Text = ycord1.Text.Trim()
                            k = I + 1
                            J = J + 1
                        ElseIf J = 9 Then
                            s1 = I - k
                            zcord1.Text = Mid(result.Text, k, s1)
                            zcord1.Text = zcord1.Text.Trim()
                            k = I + 1
                            J = J + 1
                        ElseIf J = 10 Then
                            s1 = I - k
                            rotex = Mid(result.Text, k, s1)
                            rotationex()
                            k = I + 1
                            J = J + 1
                        ElseIf J = 11 Then
                            s1 = I - k
                            tno.Text = Mid(result.Text, k, s1)
                            tno.Text = tno.Text.Trim()
                            k = I + 1
                            J = J + 1
                        ElseIf J = 12 Then
                            s1 = I - k
                            type.Text = Mid(result.Text, k, s1)
                            type.Text = type.Text.Trim()
                            k = I + 1
                            J = J + 1
                        ElseIf J = 13 Then
                            s1 = I - k
                            nme.Text = Mid(result.Text, k, s1)
                            nme.Text = nme.Text.Trim()
                            k = I + 1
                            J = J + 1
                        ElseIf J = 14 Then
                            s1 = I - k
                            enx = Mid(result.Text, k, s1)
                            enxe()
                            k = I + 1
                            J = J + 1
                        ElseIf J = 15 Then
                            s1 = I - k
                            flag.Text = Mid(result.Text, k, s1)
                            flag.Text = flag.Text.Trim()
                            k = I + 1
                            J = J + 1
                        ElseIf J = 16 Then
                            s1 = I - k
                            timeon.Text = Mid(result.Text, k, s1)
                            timeon.Text = timeon.Text.Trim()
                            k = I + 1
                            J = J + 1
                        End If
                        If J = 17 Then
                            s1 = s - I
                            timeof.Text = Mid(result.Text, k, s1)
                            timeof.Text = timeof.Text.Trim()
                            k = I + 1
                            J = J + 1
                        End If
                    End If
                Next
                ' Edit stays disabled while an edit is pending, until Button7_Click adds the line
                ' back.
                bedit.Enabled = False
                ' "OK" makes Button7_Click count the next add as an edit, and makes
                ' enex_FormClosing append result.Text if the form closes first.
                Button7.Text = "OK"
                ' The line leaves lst now and returns at the end of the list when Button7 is
                ' pressed.
                lst.Items.Remove(lst.SelectedItem)
            End If
        Catch
            MsgBox("IPL Contains some other characters like '#' or any.Please remove it then use.", MsgBoxStyle.OkOnly)
        End Try
        chk = False
    End Sub
    ''' <summary>
    ''' Inverse of the table in sky_SelectedIndexChanged: enx 29 selects index 1, and index 1 gives
    ''' skyid 29. Both tables must change together. Because sky is Sorted, indices follow the
    ''' alphabetical order of the labels, and a new label shifts every later index. Setting
    ''' SelectedIndex raises sky_SelectedIndexChanged, which sets skyid. A code with no label keeps
    ''' the selection as it is and is stored in skyid here.
    ''' </summary>
    Sub enxe()
        If enx = 2 Then
            sky.SelectedIndex = 0
        ElseIf enx = 29 Then
            sky.SelectedIndex = 1
        ElseIf enx = 19 Then
            sky.SelectedIndex = 2
        ElseIf enx = 18 Then
            sky.SelectedIndex = 3
        ElseIf enx = 0 Then
            sky.SelectedIndex = 4
        ElseIf enx = 25 Then
            sky.SelectedIndex = 5
        ElseIf enx = 20 Then
            sky.SelectedIndex = 6
        ElseIf enx = 21 Then
            sky.SelectedIndex = 7
        ElseIf enx = 17 Then
            sky.SelectedIndex = 8
        ElseIf enx = 23 Then
            sky.SelectedIndex = 9
        ElseIf enx = 30 Then
            sky.SelectedIndex = 10
        ElseIf enx = 22 Then
            sky.SelectedIndex = 11
        ElseIf enx = 11 Then
            sky.SelectedIndex = 12
        ElseIf enx = 24 Then
            sky.SelectedIndex = 13
        ElseIf enx = 28 Then
            sky.SelectedIndex = 14
        ElseIf enx = 1 Then
            sky.SelectedIndex = 15
        ElseIf enx = 6 Then
            sky.SelectedIndex = 16
        ElseIf enx = 7 Then
            sky.SelectedIndex = 17
        ElseIf enx = 5 Then
            sky.SelectedIndex = 18
        Else
            skyid = enx
        End If
    End Sub
    ''' <summary>
    ''' Setting SelectedItem or SelectedIndex raises rexit_SelectedIndexChanged, which also sets
    ''' picture visibility. The visibility set here runs afterwards, so its picture choice is what
    ''' stays on screen.
    ''' </summary>
    Sub rotationex()
        If rotex = 0 Then
            rexit.SelectedItem = "0"
            PictureBox5.Visible = True
            PictureBox10.Visible = False
            PictureBox7.Visible = False
            PictureBox8.Visible = False
            rexittxt.Visible = False
        ElseIf rotex = 90 Then
            rexit.SelectedItem = "90"
            PictureBox5.Visible = False
            PictureBox10.Visible = True
            PictureBox7.Visible = False
            PictureBox8.Visible = False
            rexittxt.Visible = False
        ElseIf rotex = 180 Then
            rexit.SelectedItem = "180"
            PictureBox5.Visible = False
            PictureBox10.Visible = False
            PictureBox7.Visible = True
            PictureBox8.Visible = False
            rexittxt.Visible = False
        ElseIf rotex = 270 Then
            rexit.SelectedItem = "270"
            PictureBox5.Visible = False
            PictureBox10.Visible = False
            PictureBox7.Visible = False
            PictureBox8.Visible = True
            rexittxt.Visible = False
        Else
            ' Any value other than 0, 90, 180 or 270 selects "Other" and shows the number in
            ' rexittxt. This runs while chk is True, so rexittxt_TextChanged does not rebuild the
            ' line here, nor store the value; rotation is set here instead.
            rotation = rotex
            rexit.SelectedIndex = 4
            PictureBox5.Visible = False
            PictureBox10.Visible = False
            PictureBox7.Visible = False
            PictureBox8.Visible = False
            rexittxt.Visible = True
            rexittxt.Text = rotex
        End If
    End Sub

    Private Sub sky_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sky.SelectedIndexChanged

        ' An index outside 0 to 18, such as -1 when nothing is selected, leaves skyid unchanged.
        If sky.SelectedIndex = 0 Then
            skyid = 2
        ElseIf sky.SelectedIndex = 1 Then
            skyid = 29
        ElseIf sky.SelectedIndex = 2 Then
            skyid = 19
        ElseIf sky.SelectedIndex = 3 Then
            skyid = 18
        ElseIf sky.SelectedIndex = 4 Then
            skyid = 0
        ElseIf sky.SelectedIndex = 5 Then
            skyid = 25
        ElseIf sky.SelectedIndex = 6 Then
            skyid = 20
        ElseIf sky.SelectedIndex = 7 Then
            skyid = 21
        ElseIf sky.SelectedIndex = 8 Then
            skyid = 17
        ElseIf sky.SelectedIndex = 9 Then
            skyid = 23
        ElseIf sky.SelectedIndex = 10 Then
            skyid = 30
        ElseIf sky.SelectedIndex = 11 Then
            skyid = 22
        ElseIf sky.SelectedIndex = 12 Then
            skyid = 11
        ElseIf sky.SelectedIndex = 13 Then
            skyid = 24
        ElseIf sky.SelectedIndex = 14 Then
            skyid = 28
        ElseIf sky.SelectedIndex = 15 Then
            skyid = 1
        ElseIf sky.SelectedIndex = 16 Then
            skyid = 6
        ElseIf sky.SelectedIndex = 17 Then
            skyid = 7
        ElseIf sky.SelectedIndex = 18 Then
            skyid = 5
        End If
        ' While enxe runs inside a parse, chk is True and only skyid changes. The line picks up
        ' the new value on the next rebuild.
        If chk = False Then
            result.Text = xcord.Text + ", " + ycord.Text + ", " + zcord.Text + ", " + renttxt.Text + ", " + radentx.Text + ", " + radenty.Text + ", 8, " + xcord1.Text + ", " + ycord1.Text + ", " + zcord1.Text + ", " + rotation.ToString + ", " + tno.Text + ", " + type.Text + ", " + nme.Text + ", " + skyid.ToString + ", " + flag.Text + ", " + timeon.Text + ", " + timeof.Text
        End If
    End Sub

    Private Sub rexittxt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rexittxt.TextChanged
        If chk = False Then
            ' Val reads the leading number and stops at the first character it cannot use, and the
            ' result is converted to Integer: "12.7" gives 13, and an empty box gives 0.
            rotation = Val(rexittxt.Text)
            result.Text = xcord.Text + ", " + ycord.Text + ", " + zcord.Text + ", " + renttxt.Text + ", " + radentx.Text + ", " + radenty.Text + ", 8, " + xcord1.Text + ", " + ycord1.Text + ", " + zcord1.Text + ", " + rotation.ToString + ", " + tno.Text + ", " + type.Text + ", " + nme.Text + ", " + skyid.ToString + ", " + flag.Text + ", " + timeon.Text + ", " + timeof.Text
        End If
    End Sub

    ''' <summary>
    ''' Every TextChanged handler below repeats the same expression, so each box change rebuilds the
    ''' whole line from all boxes rather than patching one field.
    ''' </summary>
    Private Sub xcord_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xcord.TextChanged
        If chk = False Then
            result.Text = xcord.Text + ", " + ycord.Text + ", " + zcord.Text + ", " + renttxt.Text + ", " + radentx.Text + ", " + radenty.Text + ", 8, " + xcord1.Text + ", " + ycord1.Text + ", " + zcord1.Text + ", " + rotation.ToString + ", " + tno.Text + ", " + type.Text + ", " + nme.Text + ", " + skyid.ToString + ", " + flag.Text + ", " + timeon.Text + ", " + timeof.Text
        End If
    End Sub


    Private Sub ycord_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ycord.TextChanged
        If chk = False Then
            result.Text = xcord.Text + ", " + ycord.Text + ", " + zcord.Text + ", " + renttxt.Text + ", " + radentx.Text + ", " + radenty.Text + ", 8, " + xcord1.Text + ", " + ycord1.Text + ", " + zcord1.Text + ", " + rotation.ToString + ", " + tno.Text + ", " + type.Text + ", " + nme.Text + ", " + skyid.ToString + ", " + flag.Text + ", " + timeon.Text + ", " + timeof.Text
        End If
    End Sub

    Private Sub zcord_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zcord.TextChanged
        If chk = False Then
            result.Text = xcord.Text + ", " + ycord.Text + ", " + zcord.Text + ", " + renttxt.Text + ", " + radentx.Text + ", " + radenty.Text + ", 8, " + xcord1.Text + ", " + ycord1.Text + ", " + zcord1.Text + ", " + rotation.ToString + ", " + tno.Text + ", " + type.Text + ", " + nme.Text + ", " + skyid.ToString + ", " + flag.Text + ", " + timeon.Text + ", " + timeof.Text
        End If
    End Sub

    Private Sub radentx_TextChanged( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radentx.TextChanged
        If chk = False Then
            result.Text = xcord.Text + ", " + ycord.Text + ", " + zcord.Text + ", " + renttxt.Text + ", " + radentx.Text + ", " + radenty.Text + ", 8, " + xcord1.Text + ", " + ycord1.Text + ", " + zcord1.Text + ", " + rotation.ToString + ", " + tno.Text + ", " + type.Text + ", " + nme.Text + ", " + skyid.ToString + ", " + flag.Text + ", " + timeon.Text + ", " + timeof.Text
        End If
    End Sub

    Private Sub radenty_TextChanged( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radenty.TextChanged
        If chk = False Then
            result.Text = xcord.Text + ", " + ycord.Text + ", " + zcord.Text + ", " + renttxt.Text + ", " + radentx.Text + ", " + radenty.Text + ", 8, " + xcord1.Text + ", " + ycord1.Text + ", " + zcord1.Text + ", " + rotation.ToString + ", " + tno.Text + ", " + type.Text + ", " + nme.Text + ", " + skyid.ToString + ", " + flag.Text + ", " + timeon.Text + ", " + timeof.Text
        End If
    End Sub

    Private Sub renttxt_TextChanged( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) Handles renttxt.TextChanged
        If chk = False Then
            result.Text = xcord.Text + ", " + ycord.Text + ", " + zcord.Text + ", " + renttxt.Text + ", " + radentx.Text + ", " + radenty.Text + ", 8, " + xcord1.Text + ", " + ycord1.Text + ", " + zcord1.Text + ", " + rotation.ToString + ", " + tno.Text + ", " + type.Text + ", " + nme.Text + ", " + skyid.ToString + ", " + flag.Text + ", " + timeon.Text + ", " + timeof.Text
        End If
    End Sub

    Private Sub xcord1_TextChanged( _
        ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xcord1.TextChanged
        If chk = False Then
            result.Text = xcord.Text + ", " + ycord.Text + ", " + zcord.Text + ", " + renttxt.Text + ", " + radentx.Text + ", " + radenty.Text + ", 8, " + xcord1.Text + ", " + ycord1.Text + ", " + zcord1.Text + ", " + rotation.ToString + ", " + tno.Text + ", " + type.Text + ", " + nme.Text + ", " + skyid.ToString + ", " + flag.Text + ", " + timeon.Text + ", " + timeof.Text
        End If
    End Sub

    Private Sub ycord1_TextChanged( _
        ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ycord1.TextChanged
        If chk = False Then
            result.Text = xcord.Text + ", " + ycord.Text + ", " + zcord.Text + ", " + renttxt.Text + ", " + radentx.Text + ", " + radenty.Text + ", 8, " + xcord1.Text + ", " + ycord1.Text + ", " + zcord1.Text + ", " + rotation.ToString + ", " + tno.Text + ", " + type.Text + ", " + nme.Text + ", " + skyid.ToString + ", " + flag.Text + ", " + timeon.Text + ", " + timeof.Text
        End If
    End Sub

    Private Sub GroupBox2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox2.Enter

    End Sub

    Private Sub zcord1_TextChanged( _
        ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zcord1.TextChanged
        If chk = False Then
            result.Text = xcord.Text + ", " + ycord.Text + ", " + zcord.Text + ", " + renttxt.Text + ", " + radentx.Text + ", " + radenty.Text + ", 8, " + xcord1.Text + ", " + ycord1.Text + ", " + zcord1.Text + ", " + rotation.ToString + ", " + tno.Text + ", " + type.Text + ", " + nme.Text + ", " + skyid.ToString + ", " + flag.Text + ", " + timeon.Text + ", " + timeof.Text
        End If
    End Sub

    Private Sub tno_TextChanged( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tno.TextChanged
        If chk = False Then
            result.Text = xcord.Text + ", " + ycord.Text + ", " + zcord.Text + ", " + renttxt.Text + ", " + radentx.Text + ", " + radenty.Text + ", 8, " + xcord1.Text + ", " + ycord1.Text + ", " + zcord1.Text + ", " + rotation.ToString + ", " + tno.Text + ", " + type.Text + ", " + nme.Text + ", " + skyid.ToString + ", " + flag.Text + ", " + timeon.Text + ", " + timeof.Text
        End If
    End Sub

    Private Sub type_TextChanged( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) Handles type.TextChanged
        If chk = False Then
            result.Text = xcord.Text + ", " + ycord.Text + ", " + zcord.Text + ", " + renttxt.Text + ", " + radentx.Text + ", " + radenty.Text + ", 8, " + xcord1.Text + ", " + ycord1.Text + ", " + zcord1.Text + ", " + rotation.ToString + ", " + tno.Text + ", " + type.Text + ", " + nme.Text + ", " + skyid.ToString + ", " + flag.Text + ", " + timeon.Text + ", " + timeof.Text
        End If
    End Sub

    ''' <summary>
    ''' nme has no KeyPress filter, unlike the other boxes in the line, so it accepts letters. A
    ''' comma in it still splits the field when the line is parsed back.
    ''' </summary>
    Private Sub nme_TextChanged( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nme.TextChanged
        If chk = False Then
            result.Text = xcord.Text + ", " + ycord.Text + ", " + zcord.Text + ", " + renttxt.Text + ", " + radentx.Text + ", " + radenty.Text + ", 8, " + xcord1.Text + ", " + ycord1.Text + ", " + zcord1.Text + ", " + rotation.ToString + ", " + tno.Text + ", " + type.Text + ", " + nme.Text + ", " + skyid.ToString + ", " + flag.Text + ", " + timeon.Text + ", " + timeof.Text
        End If
    End Sub

    Private Sub flag_TextChanged( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) Handles flag.TextChanged
        If chk = False Then
            result.Text = xcord.Text + ", " + ycord.Text + ", " + zcord.Text + ", " + renttxt.Text + ", " + radentx.Text + ", " + radenty.Text + ", 8, " + xcord1.Text + ", " + ycord1.Text + ", " + zcord1.Text + ", " + rotation.ToString + ", " + tno.Text + ", " + type.Text + ", " + nme.Text + ", " + skyid.ToString + ", " + flag.Text + ", " + timeon.Text + ", " + timeof.Text
        End If
    End Sub

    Private Sub timeon_TextChanged( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timeon.TextChanged
        If chk = False Then
            result.Text = xcord.Text + ", " + ycord.Text + ", " + zcord.Text + ", " + renttxt.Text + ", " + radentx.Text + ", " + radenty.Text + ", 8, " + xcord1.Text + ", " + ycord1.Text + ", " + zcord1.Text + ", " + rotation.ToString + ", " + tno.Text + ", " + type.Text + ", " + nme.Text + ", " + skyid.ToString + ", " + flag.Text + ", " + timeon.Text + ", " + timeof.Text
        End If
    End Sub

    ''' <summary>
    ''' timeof is the last field and has no ", " after it, which is why both parsers take it as
    ''' everything after the 17th comma.
    ''' </summary>
    Private Sub timeof_TextChanged( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timeof.TextChanged
        If chk = False Then
            result.Text = xcord.Text + ", " + ycord.Text + ", " + zcord.Text + ", " + renttxt.Text + ", " + radentx.Text + ", " + radenty.Text + ", 8, " + xcord1.Text + ", " + ycord1.Text + ", " + zcord1.Text + ", " + rotation.ToString + ", " + tno.Text + ", " + type.Text + ", " + nme.Text + ", " + skyid.ToString + ", " + flag.Text + ", " + timeon.Text + ", " + timeof.Text
        End If
    End Sub
End Class
