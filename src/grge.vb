''' <summary>
''' Edits the data lines of a "grge" block in the main form's text box iplmain.mText1 through a list
''' and a set of field boxes. Retr_Click cuts the block's data lines out of that text into lst.
''' bedit_Click or a double-click splits a chosen line on commas into ten fields and a name, and any
''' later change to a field rebuilds the comma line in result. Button7 puts result back into lst as
''' a new or edited line, and closing the form writes all of lst back, either into the existing grge
''' line or as a new block with an end line. The chk flag is set while fields are filled from a
''' parsed line, so the change handlers don't overwrite result partway through.
''' </summary>
Public Class grge
    ''' <summary>
    ''' Codes read from the tenth field (typg) and the ninth field (typd) of a parsed line, before
    ''' typgf and typdf turn them into list selections.
    ''' </summary>
    Dim typg As Integer
    Dim typd As Integer
    ''' <summary>
    ''' Codes written into the ninth and tenth fields whenever result is rebuilt; they come from the
    ''' typed and typeg selections, or are set directly when a parsed code has no list entry.
    ''' </summary>
    Dim typedoor As Integer
    Dim typegrge As Integer
    ''' <summary>
    ''' True while a line is being split into the field boxes, so every TextChanged and
    ''' SelectedIndexChanged handler skips rebuilding result until all fields are filled.
    ''' </summary>
    Dim chk As Boolean

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click

        MsgBox("How to close and how to open the door.(close,open)", MsgBoxStyle.Information, "HELP!")
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Closing raises grge_FormClosing, which writes the list back into mText1.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes lst back into mText1 when the form closes. If a grge line exists, only that line's
    ''' text is replaced by the header plus the list, and the lines after it, including the block's
    ''' end line, stay in place; otherwise a complete grge ... end block is appended.
    ''' </summary>
    Private Sub grge_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing


        ' The branch is picked by the same test that finds the line to replace: a line must read
        ' exactly "grge", ignoring case and surrounding spaces.
        If Array.Exists(iplmain.mText1.Lines, Function(l) l.Trim.ToLower = "grge") Then


            For i = 0 To iplmain.mText1.Lines.Length - 1
                Dim txt As String = iplmain.mText1.Lines(i)

                If txt.Trim.ToLower = "grge" Then
                    ' Only the line's own characters are selected, not its break, so the
                    ' replacement keeps the break to the following line and the list lands between
                    ' grge and what came after it.
                    iplmain.mText1.SelectionStart = iplmain.mText1.GetFirstCharIndexFromLine(i)
                    ' select the whole line length
                    iplmain.mText1.SelectionLength = txt.Length

                    Dim gta As String = ""
                    Dim gtam As String = ""
                    ' Items are joined with line feeds and no trailing break; items "a" and "b"
                    ' give "a" + vbLf + "b".
                    For a As Integer = 0 To lst.Items.Count - 1
                        If a = lst.Items.Count - 1 Then
                            gtam += lst.Items(a)
                        Else
                            gtam = gtam + lst.Items(a) & vbLf
                        End If

                    Next

                    ' OK means bedit_Click took an item out of lst for editing and Button7 hasn't
                    ' put it back yet, so result is added here so that line isn't dropped.
                    If Button7.Text = "OK" Then
                        gtam += vbLf + result.Text
                    End If

                    ' Trim makes a list of blank lines count as empty, which leaves the grge line
                    ' as it was.
                    If gtam.Trim = "" Then
                        gta = "grge"
                    Else
                        gta = "grge" + vbCr + gtam
                    End If

                    iplmain.mText1.SelectedText = gta
                    ' Only the first grge line gets the list.
                    Exit For
                End If
            Next
        Else

            Dim gta As String = ""
            Dim gtam As String = ""

            For a As Integer = 0 To lst.Items.Count - 1
                If a = lst.Items.Count - 1 Then
                    gtam += lst.Items(a)
                Else
                    gtam = gtam + lst.Items(a) & vbLf
                End If

            Next

            If Button7.Text = "OK" Then
                gtam += vbLf + result.Text
            End If


            ' With an empty list and no pending edit only the header and end lines are appended.
            If gtam = "" Then
                gta = "grge" + vbCr + "end" + vbCr
            Else
                ' For items "a" and "b" the appended text is grge, vbCr, a, vbLf, b, vbCr, end,
                ' vbCr.
                gta = "grge" + vbCr + gtam + vbCr + "end" + vbCr
            End If
            ' A last line without a line break would otherwise run into the new grge line.
            If iplmain.mText1.Text <> "" And Not iplmain.mText1.Text.EndsWith(vbLf) Then gta = vbCr + gta
            iplmain.mText1.Text += gta
        End If

    End Sub

    ''' <summary>
    ''' Retrieval is only switched on when iplmain.MenuItem7 is enabled; otherwise Retr keeps the
    ''' state it had when the form was created.
    ''' </summary>
    Private Sub grge_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If iplmain.MenuItem7.Enabled Then
            Retr.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Running counts of lines added and lines edited through Button7, shown together in lblmsg.
    ''' </summary>
    Dim nmbr As Integer
    Dim nmbre As Integer

    ''' <summary>
    ''' Moves the data lines of every grge block from mText1 into lst. A block runs from a line
    ''' reading "grge" to the next line reading "end", compared after trimming and case-sensitively.
    ''' Lines starting with # stay in the text, and every other line in the block is added to lst
    ''' and deleted.
    ''' </summary>
    Private Sub Retr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Retr.Click
        Dim r As Integer = 0
        Dim gr As Boolean = False
        Dim i As Integer = 0
        ' Lines is read again on each pass because every deletion shortens the text and shifts the
        ' later lines up.
        Do While (i <= (iplmain.mText1.Lines.Length - 1))
            Dim txt As String = iplmain.mText1.Lines(i)
            ' i is advanced before the checks, so the current line's index is i - 1 below.
            i += 1
            If txt.Trim = "grge" Then
                gr = True
            ElseIf txt.Trim = "end" Then
                gr = False
            ElseIf gr = True Then
                If txt.StartsWith("#") Then
                Else
                    lst.Items.Add(txt)
                    ' The selection covers the line plus the one character after it, so the line's
                    ' break goes with it and the next line moves up; r also records that at least
                    ' one line was removed.
                    r = txt.Length + 1
                    iplmain.mText1.SelectionStart = iplmain.mText1.GetFirstCharIndexFromLine(i - 1)
                    iplmain.mText1.SelectionLength = r
                    iplmain.mText1.SelectedText = ""
                    ' Stepping back makes the loop read the line that has just moved into the
                    ' deleted line's index; without it every second line would be skipped.
                    i = i - 1
                End If
            End If
        Loop
        ' r stays 0 only when no line was removed, since a removal sets it to at least 1, even for
        ' an empty line.
        If r = 0 Then
            MsgBox("No Line Found.", MsgBoxStyle.Information)
        Else
            MsgBox(CStr(lst.Items.Count) + " Line(s) found." + Environment.NewLine + "The line(s) deleted from IPL and when click on exit all line(s) will add/back automatically to their positions", MsgBoxStyle.Information)
            bedit.Enabled = True
            ' Retrieval is switched off after it succeeds, so the block can't be emptied into lst
            ' a second time.
            Retr.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' Loads the selected line into the field boxes for editing and takes it out of lst. Button7
    ''' then shows OK, so the edited result is put back and counted as an edit, and FormClosing adds
    ''' it back if it is still pending.
    ''' </summary>
    Private Sub bedit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bedit.Click
        Dim x As Integer
        Dim c As Integer
        Dim count As Integer
        chk = True
        Try
            ' With no item selected, SelectedItem is Nothing, which also compares equal to "" in
            ' this late-bound comparison.
            If lst.SelectedItem = "" Then
                MsgBox("Please Select Line First.", MsgBoxStyle.Information)
            Else
                result.Text = lst.SelectedItem
                Dim l As Integer = Len(result.Text)
                Dim pos As Integer
                ' Fields are cut at each comma. The first runs from position 1 up to the comma,
                ' and each later one starts at x, just past the previous comma, for pos - x
                ' characters. For "10, 20, 30" the commas are at 3 and 7, giving "10", then Mid(s,
                ' 4, 3) = " 20", so every field except the name keeps its leading space.
                For pos = 1 To l

                    Dim c1 As String = Mid(result.Text, pos, 1)


                    If c1 = "," Then
                        If count = 0 Then
                            xcord1.Text = Mid(result.Text, 1, pos - 1)
                            x = pos + 1
                            count = count + 1
                        ElseIf count = 1 Then
                            c = pos - x
                            ycord1.Text = Mid(result.Text, x, c)
                            x = pos + 1
                            count = count + 1
                        ElseIf count = 2 Then
                            c = pos - x
                            zcord1.Text = Mid(result.Text, x, c)
                            x = pos + 1
                            count = count + 1
                        ElseIf count = 3 Then
                            c = pos - x
                            xcord2.Text = Mid(result.Text, x, c)
                            x = pos + 1
                            count = count + 1
                        ElseIf count = 4 Then
                            c = pos - x
                            ycord2.Text = Mid(result.Text, x, c)
                            x = pos + 1
                            count = count + 1
                        ElseIf count = 5 Then
                            c = pos - x
                            xcord.Text = Mid(result.Text, x, c)
                            x = pos + 1
                            count = count + 1
                        ElseIf count = 6 Then
                            c = pos - x
                            ycord.Text = Mid(result.Text, x, c)
                            x = pos + 1
                            count = count + 1
                        ElseIf count = 7 Then
                            c = pos - x
                            zcord.Text = Mid(result.Text, x, c)
                            x = pos + 1
                            count = count + 1
                        ElseIf count = 8 Then
                            c = pos - x
                            ' Assigning the string to an Integer converts it, so " 1" gives 1, and
                            ' a non-numeric field throws and lands in the Catch below.
                            typd = Mid(result.Text, x, c)
                            typdf()
                            x = pos + 1
                            count = count + 1
                        ElseIf count = 9 Then
                            c = pos - x
                            typg = Mid(result.Text, x, c)
                            typgf()
                            x = pos + 1
                            count = count + 1
                        End If

                        ' This runs in the same pass as the tenth comma. The name is the rest of
                        ' the line, l - pos characters from pos + 1, so a line with fewer than ten
                        ' commas leaves grgename unchanged.
                        If count = 10 Then
                            c = l - pos
                            grgename.Text = Mid(result.Text, x, c)
                            grgename.Text = grgename.Text.Trim

                        End If
                    End If
                Next
                ' Reached only when parsing didn't throw; on an error the item stays in lst and
                ' Button7 keeps its label.
                bedit.Enabled = False
                Button7.Text = "OK"
                lst.Items.Remove(lst.SelectedItem)
            End If
        Catch
            MsgBox("IPL Contains some other characters like '#' or any.Please remove it then use.")
        End Try
        ' chk is cleared after the Try in both outcomes, but result is not rebuilt here, so it
        ' holds the original line until a field changes.
        chk = False

    End Sub

    ''' <summary>
    ''' Setting SelectedIndex raises typed_SelectedIndexChanged, and that handler is what updates
    ''' typedoor for the mapped codes; chk keeps it from rebuilding result meanwhile.
    ''' </summary>
    Sub typdf()
        ' This is the inverse of the index-to-code mapping in typed_SelectedIndexChanged. Any
        ' other code leaves the current selection as it is and is stored in typedoor here.
        If typd = 1 Then
            typed.SelectedIndex = 0
        ElseIf typd = 2 Then
            typed.SelectedIndex = 1
        ElseIf typd = 4 Then
            typed.SelectedIndex = 2
        ElseIf typd = 5 Then
            typed.SelectedIndex = 3
        Else
            typedoor = typd
        End If
    End Sub

    ''' <summary>
    ''' Mapped codes reach typegrge through typeg_SelectedIndexChanged, which the SelectedIndex
    ''' assignment raises.
    ''' </summary>
    Sub typgf()
        ' This is the inverse of typeg_SelectedIndexChanged (index 0, 1, 2 to codes 2, 5, 16).
        ' Other codes leave the selection unchanged and are stored in typegrge here.
        If typg = 2 Then
            typeg.SelectedIndex = 0
        ElseIf typg = 5 Then
            typeg.SelectedIndex = 1
        ElseIf typg = 16 Then
            typeg.SelectedIndex = 2
        Else
            typegrge = typg
        End If
    End Sub

    ''' <summary>
    ''' Puts result into lst. With the label "Add Line" it counts a new line. With "OK" it counts an
    ''' edit of the line bedit_Click removed and restores the label, so the next press adds a new
    ''' line again; both paths re-enable bedit.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button7.Click


        ' An empty result means no line has been built or loaded, so nothing is added.
        If result.Text = "" Then
            MsgBox("IPL line not found.", vbInformation)
        ElseIf Button7.Text = "Add Line" Then
            nmbr = nmbr + 1
            lblmsg.Text = nmbr.ToString + " IPL line(s) added" + Environment.NewLine + nmbre.ToString + " IPL line(s) edited"
            bedit.Enabled = True
            lst.Items.Add(result.Text)
        ElseIf Button7.Text = "OK" Then
            nmbre = nmbre + 1
            lblmsg.Text = nmbr.ToString + " IPL line(s) added" + Environment.NewLine + nmbre.ToString + " IPL line(s) edited"
            bedit.Enabled = True
            lst.Items.Add(result.Text)
            Button7.Text = "Add Line"
        End If
    End Sub

    ''' <summary>
    ''' Loads the double-clicked line into the fields without removing it from lst and without
    ''' switching Button7 to OK, so changes made afterwards are added as a new line and the original
    ''' stays in the list.
    ''' </summary>
    Private Sub lst_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lst.DoubleClick
        Dim x As Integer
        Dim c As Integer
        Dim count As Integer
        ' A line still being edited goes back into the list as OK would, before result is
        ' overwritten.
        If Button7.Text = "OK" Then Button7_Click(sender, e)
        chk = True
        Try
            result.Text = lst.SelectedItem
            Dim l As Integer = Len(result.Text)
            Dim pos As Integer
            For pos = 1 To l

                Dim c1 As String = Mid(result.Text, pos, 1)


                If c1 = "," Then
                    If count = 0 Then
                        xcord1.Text = Mid(result.Text, 1, pos - 1)
                        x = pos + 1
                        count = count + 1
                    ElseIf count = 1 Then
                        c = pos - x
                        ycord1.Text = Mid(result.Text, x, c)
                        x = pos + 1
                        count = count + 1
                    ElseIf count = 2 Then
                        c = pos - x
                        zcord1.Text = Mid(result.Text, x, c)
                        x = pos + 1
                        count = count + 1
                    ElseIf count = 3 Then
                        c = pos - x
                        xcord2.Text = Mid(result.Text, x, c)
                        x = pos + 1
                        count = count + 1
                    ElseIf count = 4 Then
                        c = pos - x
                        ycord2.Text = Mid(result.Text, x, c)
                        x = pos + 1
                        count = count + 1
                    ElseIf count = 5 Then
                        c = pos - x
                        xcord.Text = Mid(result.Text, x, c)
                        x = pos + 1
                        count = count + 1
                    ElseIf count = 6 Then
                        c = pos - x
                        ycord.Text = Mid(result.Text, x, c)
                        x = pos + 1
                        count = count + 1
                    ElseIf count = 7 Then
                        c = pos - x
                        zcord.Text = Mid(result.Text, x, c)
                        x = pos + 1
                        count = count + 1
                    ElseIf count = 8 Then
                        c = pos - x
                        ' A non-numeric code throws here, caught below as in bedit_Click.
                        typd = Mid(result.Text, x, c)
                        typdf()
                        x = pos + 1
                        count = count + 1
                    ElseIf count = 9 Then
                        c = pos - x
                        typg = Mid(result.Text, x, c)
                        typgf()
                        x = pos + 1
                        count = count + 1
                    End If

                    If count = 10 Then
                        c = l - pos
                        grgename.Text = Mid(result.Text, x, c)
                        grgename.Text = grgename.Text.Trim

                    End If
                End If
            Next
        Catch
            MsgBox("IPL Contains some other characters like '#' or any.Please remove it then use.")
        End Try
        chk = False
    End Sub

    ''' <summary>
    ''' bdel is enabled only while a non-empty item is selected; no selection also counts as empty
    ''' here.
    ''' </summary>
    Private Sub lst_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lst.SelectedIndexChanged
        If lst.SelectedItem = "" Then
            bdel.Enabled = False
        Else
            bdel.Enabled = True
        End If
    End Sub

    Private Sub bdel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bdel.Click
        If lst.SelectedItem = "" Then
            MsgBox("Please Select Line First.", vbInformation)
        Else
            Dim mbr As DialogResult
            ' Only Yes removes the item; No leaves lst unchanged.
            mbr = MessageBox.Show("Do You Want To Delete This Line?", "IPL HELPER", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            Select Case mbr
                Case Windows.Forms.DialogResult.Yes
                    lst.Items.Remove(lst.SelectedItem)

                Case Windows.Forms.DialogResult.No
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Maps the door list index to its code (0, 1, 2, 3 to 1, 2, 4, 5) and, outside parsing,
    ''' rebuilds result. An index outside 0 to 3, such as -1, leaves typedoor as it was.
    ''' </summary>
    Private Sub typed_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles typed.SelectedIndexChanged

        If typed.SelectedIndex = 0 Then
            typedoor = 1
        ElseIf typed.SelectedIndex = 1 Then
            typedoor = 2
        ElseIf typed.SelectedIndex = 2 Then
            typedoor = 4
        ElseIf typed.SelectedIndex = 3 Then
            typedoor = 5
        End If
        If chk = False Then
            ' The line is the eight coordinate boxes, the door and garage codes and the name,
            ' joined by ", "; coordinates 1 to 8, codes 1 and 2 and the name G give "1, 2, 3, 4,
            ' 5, 6, 7, 8, 1, 2, G".
            result.Text = xcord1.Text + ", " + ycord1.Text + ", " + zcord1.Text + ", " + xcord2.Text + ", " + ycord2.Text + ", " + xcord.Text + ", " + ycord.Text + ", " + zcord.Text + ", " + typedoor.ToString + ", " + typegrge.ToString + ", " + grgename.Text
        End If
    End Sub

    ''' <summary>
    ''' Maps the garage list index 0, 1, 2 to the codes 2, 5, 16 and rebuilds result in the same way
    ''' as typed_SelectedIndexChanged.
    ''' </summary>
    Private Sub typeg_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles typeg.SelectedIndexChanged
        If typeg.SelectedIndex = 0 Then
            typegrge = 2
        ElseIf typeg.SelectedIndex = 1 Then
            typegrge = 5
        ElseIf typeg.SelectedIndex = 2 Then
            typegrge = 16
        End If
        If chk = False Then
            result.Text = xcord1.Text + ", " + ycord1.Text + ", " + zcord1.Text + ", " + xcord2.Text + ", " + ycord2.Text + ", " + xcord.Text + ", " + ycord.Text + ", " + zcord.Text + ", " + typedoor.ToString + ", " + typegrge.ToString + ", " + grgename.Text
        End If
    End Sub

    ''' <summary>
    ''' Letters are swallowed, so coordinates can't contain them; digits, signs, points, spaces and
    ''' commas still go through.
    ''' </summary>
    Private Sub xcord_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles xcord.KeyPress
        If Char.IsLetter(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Each TextChanged handler below rebuilds result in the same eleven-field order, so a change
    ''' to any one box keeps result in step with all the fields.
    ''' </summary>
    Private Sub xcord_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles xcord.TextChanged
        If chk = False Then
            result.Text = xcord1.Text + ", " + ycord1.Text + ", " + zcord1.Text + ", " + xcord2.Text + ", " + ycord2.Text + ", " + xcord.Text + ", " + ycord.Text + ", " + zcord.Text + ", " + typedoor.ToString + ", " + typegrge.ToString + ", " + grgename.Text
        End If
    End Sub

    Private Sub ycord_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ycord.KeyPress
        If Char.IsLetter(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub ycord_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ycord.TextChanged
        If chk = False Then
            result.Text = xcord1.Text + ", " + ycord1.Text + ", " + zcord1.Text + ", " + xcord2.Text + ", " + ycord2.Text + ", " + xcord.Text + ", " + ycord.Text + ", " + zcord.Text + ", " + typedoor.ToString + ", " + typegrge.ToString + ", " + grgename.Text
        End If
    End Sub

    Private Sub zcord_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles zcord.KeyPress
        If Char.IsLetter(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub zcord_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles zcord.TextChanged
        If chk = False Then
            result.Text = xcord1.Text + ", " + ycord1.Text + ", " + zcord1.Text + ", " + xcord2.Text + ", " + ycord2.Text + ", " + xcord.Text + ", " + ycord.Text + ", " + zcord.Text + ", " + typedoor.ToString + ", " + typegrge.ToString + ", " + grgename.Text
        End If
    End Sub

    Private Sub xcord1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles xcord1.KeyPress
        If Char.IsLetter(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub xcord1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles xcord1.TextChanged
        If chk = False Then
            result.Text = xcord1.Text + ", " + ycord1.Text + ", " + zcord1.Text + ", " + xcord2.Text + ", " + ycord2.Text + ", " + xcord.Text + ", " + ycord.Text + ", " + zcord.Text + ", " + typedoor.ToString + ", " + typegrge.ToString + ", " + grgename.Text
        End If

    End Sub

    Private Sub ycord1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ycord1.KeyPress
        If Char.IsLetter(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub ycord1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ycord1.TextChanged
        If chk = False Then
            result.Text = xcord1.Text + ", " + ycord1.Text + ", " + zcord1.Text + ", " + xcord2.Text + ", " + ycord2.Text + ", " + xcord.Text + ", " + ycord.Text + ", " + zcord.Text + ", " + typedoor.ToString + ", " + typegrge.ToString + ", " + grgename.Text
        End If
    End Sub

    Private Sub zcord1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles zcord1.KeyPress
        If Char.IsLetter(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub zcord1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles zcord1.TextChanged
        If chk = False Then
            result.Text = xcord1.Text + ", " + ycord1.Text + ", " + zcord1.Text + ", " + xcord2.Text + ", " + ycord2.Text + ", " + xcord.Text + ", " + ycord.Text + ", " + zcord.Text + ", " + typedoor.ToString + ", " + typegrge.ToString + ", " + grgename.Text
        End If
    End Sub

    ''' <summary>
    ''' The name box has no KeyPress filter, so unlike the coordinate boxes it accepts letters.
    ''' </summary>
    Private Sub grgename_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grgename.TextChanged
        If chk = False Then
            result.Text = xcord1.Text + ", " + ycord1.Text + ", " + zcord1.Text + ", " + xcord2.Text + ", " + ycord2.Text + ", " + xcord.Text + ", " + ycord.Text + ", " + zcord.Text + ", " + typedoor.ToString + ", " + typegrge.ToString + ", " + grgename.Text
        End If
    End Sub

    Private Sub xcord2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles xcord2.KeyPress
        If Char.IsLetter(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub xcord2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles xcord2.TextChanged
        If chk = False Then
            result.Text = xcord1.Text + ", " + ycord1.Text + ", " + zcord1.Text + ", " + xcord2.Text + ", " + ycord2.Text + ", " + xcord.Text + ", " + ycord.Text + ", " + zcord.Text + ", " + typedoor.ToString + ", " + typegrge.ToString + ", " + grgename.Text
        End If
    End Sub

    Private Sub ycord2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ycord2.KeyPress
        If Char.IsLetter(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' A new field box needs a rebuild handler like this one and a matching slot in the
    ''' comma-parsing loops of bedit_Click and lst_DoubleClick, or result and the parsed fields fall
    ''' out of step.
    ''' </summary>
    Private Sub ycord2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ycord2.TextChanged
        If chk = False Then
            result.Text = xcord1.Text + ", " + ycord1.Text + ", " + zcord1.Text + ", " + xcord2.Text + ", " + ycord2.Text + ", " + xcord.Text + ", " + ycord.Text + ", " + zcord.Text + ", " + typedoor.ToString + ", " + typegrge.ToString + ", " + grgename.Text
        End If
    End Sub
End Class
