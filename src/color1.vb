Partial Public Class color1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The button named red writes -1; it picks no colour. The tick handler drives its BackColor,
    ''' so its starting BackColor decides whether the highlight cycle ever moves.
    ''' </summary>
    Friend WithEvents red As System.Windows.Forms.Button

    ''' <summary>
    ''' Each tick moves red one step around a fixed ring: Maroon, SkyBlue, Khaki, HotPink, then back
    ''' to Maroon, so one full cycle takes four ticks.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' ElseIf stops at the first match, so only one step runs per tick. With four separate If
        ' blocks, a Maroon button would pass through every colour in one tick and end back on
        ' Maroon, so it would never visibly change.
        If red.BackColor = System.Drawing.Color.Maroon Then
            ' Color equality compares more than the ARGB value. A colour built with Color.FromArgb
            ' from the same components as Maroon does not equal Color.Maroon. If red starts on any
            ' colour other than these four named ones, no branch matches and it keeps that colour
            ' on every tick.
            red.BackColor = System.Drawing.Color.SkyBlue
        ElseIf red.BackColor = System.Drawing.Color.SkyBlue Then
            ' Traced from a start of SkyBlue, tick 1 sets Khaki, tick 2 sets HotPink, tick 3 sets
            ' Maroon and tick 4 sets SkyBlue again. Any start on the ring therefore gives the same
            ' four-tick period; only the phase differs.
            red.BackColor = System.Drawing.Color.Khaki
        ElseIf red.BackColor = System.Drawing.Color.Khaki Then
            ' The order of the ElseIf tests does not set the order of colours; the assignments do.
            ' Each colour is tested exactly once, and each assignment leads to a colour that
            ' another test checks, so reordering the tests would not change what a tick produces.
            red.BackColor = System.Drawing.Color.HotPink
        ElseIf red.BackColor = System.Drawing.Color.HotPink Then
            ' This closes the ring. The colour set here must be one the first test checks, or the
            ' cycle stops after HotPink.
            red.BackColor = System.Drawing.Color.Maroon
        End If
    End Sub

    ''' <summary>
    ''' The -1 entry sits apart from the 0 to 126 grid, so a value outside that range can still be
    ''' chosen. The field gets the text "-1", not a number, so whatever reads it has to parse the
    ''' sign.
    ''' </summary>
    Private Sub red_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles red.Click
        ' The value is written before the form hides, so anything that runs once this window is no
        ' longer visible already finds the choice in secon. If this form was shown with
        ' ShowDialog, Hide ends that modal call, and the caller resumes only after secon holds -1.
        Vehiclesp.secon.Text = "-1"
        ' Hide keeps this form instance rather than disposing it, so the same window can be shown
        ' again for the next pick. Closing a form shown without a dialog would dispose it.
        Me.Hide()
    End Sub
    ''' <summary>
    ''' The sender and e arguments are not read. The value comes only from the string literal, never
    ''' from the button's Text or Name, so relabelling the button on screen does not change what is
    ''' written.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Assigning Text replaces the previous value instead of adding to it, so secon holds only
        ' the latest pick. Setting Text to the value it already has raises no TextChanged, so
        ' choosing 1 twice in a row changes nothing a listener on secon can see.
        Vehiclesp.secon.Text = "1"
        ' A Windows Forms timer keeps raising Tick while its form is hidden. If Timer1 stays
        ' enabled, red keeps stepping through its ring after this Hide and shows a later colour
        ' when the form is shown again.
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Every numbered handler does the same two steps: write its own number as decimal text into
    ''' Vehiclesp.secon, then hide. The number in the handler's name, the button it handles and the
    ''' string it writes must all agree. Nothing checks this, so a copied handler with an unchanged
    ''' string quietly writes the wrong value.
    ''' </summary>
    Private Sub Button0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button0.Click
        ' "0" and red's "-1" are separate picks. Integer.Parse turns them into 0 and -1, so a
        ' reader that uses zero to mean no choice would mistake this button for no selection.
        Vehiclesp.secon.Text = "0"
        ' This is the last statement, so control goes straight back to the message loop. Once
        ' hidden, the form gets no more clicks until it is shown again, which limits each showing
        ' to one pick.
        Me.Hide()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' "2" is one character and "10" is two. Compared as text, "10" comes before "2" because
        ' '1' sorts before '2', so any ordering or range check on picks has to parse the number
        ' first.
        Vehiclesp.secon.Text = "2"
        Me.Hide()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The literal is written exactly as it stands, with no trimming or formatting. secon.Text
        ' becomes "5" with no spaces, so an exact string compare against "5" succeeds.
        Vehiclesp.secon.Text = "5"
        Me.Hide()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Vehiclesp.secon.Text = "4"
        Me.Hide()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Vehiclesp.secon.Text = "3"
        Me.Hide()
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Values up to 9 are one character long, from 10 they are two and from 100 three. Code
        ' that reads secon by fixed position or fixed length cannot assume a single width.
        Vehiclesp.secon.Text = "9"
        Me.Hide()
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Vehiclesp.secon.Text = "8"
        Me.Hide()
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Vehiclesp.secon.Text = "7"
        Me.Hide()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Vehiclesp.secon.Text = "6"
        Me.Hide()
    End Sub

    ''' <summary>
    ''' "10" is the first two-character value. Both CInt("10") and Integer.Parse("10") give 10,
    ''' while a character-by-character read of the text sees '1' then '0'.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Vehiclesp.secon.Text = "10"
        Me.Hide()
    End Sub

    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Vehiclesp.secon.Text = "18"
        Me.Hide()
    End Sub

    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Vehiclesp.secon.Text = "17"
        Me.Hide()
    End Sub

    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Vehiclesp.secon.Text = "19"
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Like its neighbours, this handler touches nothing on the form except visibility, so picking
    ''' a value leaves red's colour and the other buttons exactly as they were for the next showing.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Vehiclesp.secon.Text = "16"
        Me.Hide()
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Vehiclesp.secon.Text = "15"
        Me.Hide()
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Vehiclesp.secon.Text = "14"
        Me.Hide()
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Vehiclesp.secon.Text = "13"
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Because the result is passed only through Vehiclesp.secon and never returned, the pick
    ''' exists nowhere but in that field. Anything else that writes secon.Text later overwrites it
    ''' without a trace.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Vehiclesp.secon.Text = "12"
        Me.Hide()
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Vehiclesp.secon.Text = "11"
        Me.Hide()
    End Sub

    ''' <summary>
    ''' The text written is the decimal form of the button's number with no padding, so "28" and not
    ''' "028". The reading side sees one to three digits, or "-1" from red.
    ''' </summary>
    Private Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button28.Click
        Vehiclesp.secon.Text = "28"
        Me.Hide()
    End Sub

    ''' <summary>
    ''' The handler is bound by Handles Button29.Click, so a WithEvents field named Button29 must
    ''' exist in this class. Renaming that control without updating this clause is a compile error.
    ''' </summary>
    Private Sub Button29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button29.Click
        Vehiclesp.secon.Text = "29"
        Me.Hide()
    End Sub

    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Vehiclesp.secon.Text = "22"
        Me.Hide()
    End Sub

    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Vehiclesp.secon.Text = "21"
        Me.Hide()
    End Sub

    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Vehiclesp.secon.Text = "24"
        Me.Hide()
    End Sub

    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Vehiclesp.secon.Text = "25"
        Me.Hide()
    End Sub

    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Vehiclesp.secon.Text = "23"
        Me.Hide()
    End Sub

    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Vehiclesp.secon.Text = "20"
        Me.Hide()
    End Sub

    ''' <summary>
    ''' With WithEvents and Handles, the handler follows whatever Button object is assigned to
    ''' Button26 at the moment. Assigning a new button to that field moves the subscription to it
    ''' and detaches the old one.
    ''' </summary>
    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        Vehiclesp.secon.Text = "26"
        Me.Hide()
    End Sub

    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click
        Vehiclesp.secon.Text = "27"
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Click handlers run on the UI thread one at a time, and the write and the Hide both finish
    ''' before the next message is processed. Two quick clicks therefore cannot interleave their
    ''' writes.
    ''' </summary>
    Private Sub Button34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button34.Click
        Vehiclesp.secon.Text = "34"
        Me.Hide()
    End Sub

    Private Sub Button33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button33.Click
        Vehiclesp.secon.Text = "33"
        Me.Hide()
    End Sub

    Private Sub Button32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button32.Click
        Vehiclesp.secon.Text = "32"
        Me.Hide()
    End Sub

    Private Sub Button31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button31.Click
        Vehiclesp.secon.Text = "31"
        Me.Hide()
    End Sub

    Private Sub Button30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button30.Click
        Vehiclesp.secon.Text = "30"
        Me.Hide()
    End Sub

    ''' <summary>
    ''' For example, CInt("39") yields 39. Val("39") also yields 39, but Val returns a Double, so
    ''' the reader's choice of conversion decides the numeric type it receives.
    ''' </summary>
    Private Sub Button39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button39.Click
        Vehiclesp.secon.Text = "39"
        Me.Hide()
    End Sub

    Private Sub Button38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button38.Click
        Vehiclesp.secon.Text = "38"
        Me.Hide()
    End Sub

    Private Sub Button37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button37.Click
        Vehiclesp.secon.Text = "37"
        Me.Hide()
    End Sub

    Private Sub Button36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button36.Click
        Vehiclesp.secon.Text = "36"
        Me.Hide()
    End Sub

    Private Sub Button35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button35.Click
        Vehiclesp.secon.Text = "35"
        Me.Hide()
    End Sub

    ''' <summary>
    ''' From here the handlers are not in numeric order, so find a value by its name, not its
    ''' position.
    ''' </summary>
    Private Sub Button58_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button58.Click
        Vehiclesp.secon.Text = "58"
        ' Hide sets Visible to False and keeps the form's controls and their state, so the next
        ' showing starts with the same window, not a freshly built one.
        Me.Hide()
    End Sub

    Private Sub Button47_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button47.Click
        Vehiclesp.secon.Text = "47"
        Me.Hide()
    End Sub

    Private Sub Button57_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button57.Click
        Vehiclesp.secon.Text = "57"
        Me.Hide()
    End Sub

    Private Sub Button50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button50.Click
        Vehiclesp.secon.Text = "50"
        Me.Hide()
    End Sub

    Private Sub Button49_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button49.Click
        Vehiclesp.secon.Text = "49"
        Me.Hide()
    End Sub

    Private Sub Button59_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button59.Click
        Vehiclesp.secon.Text = "59"
        Me.Hide()
    End Sub

    Private Sub Button54_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button54.Click
        Vehiclesp.secon.Text = "54"
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Each handler assigns Text and hides in that order. If the two lines were swapped and the
    ''' form was shown modally, the caller could resume from ShowDialog before secon held 45.
    ''' </summary>
    Private Sub Button45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button45.Click
        Vehiclesp.secon.Text = "45"
        Me.Hide()
    End Sub

    Private Sub Button56_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button56.Click
        Vehiclesp.secon.Text = "56"
        Me.Hide()
    End Sub

    Private Sub Button41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button41.Click
        Vehiclesp.secon.Text = "41"
        Me.Hide()
    End Sub

    Private Sub Button53_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button53.Click
        Vehiclesp.secon.Text = "53"
        Me.Hide()
    End Sub

    Private Sub Button44_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button44.Click
        Vehiclesp.secon.Text = "44"
        Me.Hide()
    End Sub

    Private Sub Button55_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button55.Click
        Vehiclesp.secon.Text = "55"
        Me.Hide()
    End Sub

    Private Sub Button48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button48.Click
        Vehiclesp.secon.Text = "48"
        Me.Hide()
    End Sub

    Private Sub Button52_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button52.Click
        Vehiclesp.secon.Text = "52"
        Me.Hide()
    End Sub

    Private Sub Button51_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button51.Click
        Vehiclesp.secon.Text = "51"
        Me.Hide()
    End Sub

    Private Sub Button46_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button46.Click
        Vehiclesp.secon.Text = "46"
        Me.Hide()
    End Sub

    Private Sub Button43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button43.Click
        Vehiclesp.secon.Text = "43"
        Me.Hide()
    End Sub

    Private Sub Button40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button40.Click
        Vehiclesp.secon.Text = "40"
        Me.Hide()
    End Sub

    Private Sub Button42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button42.Click
        Vehiclesp.secon.Text = "42"
        Me.Hide()
    End Sub

    ''' <summary>
    ''' "67" converts the same way as any other two-digit pick. Nothing here stores the value as a
    ''' number, so range checks on it can happen only where secon is read.
    ''' </summary>
    Private Sub Button67_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button67.Click
        Vehiclesp.secon.Text = "67"
        Me.Hide()
    End Sub

    Private Sub Button66_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button66.Click
        Vehiclesp.secon.Text = "66"
        Me.Hide()
    End Sub

    Private Sub Button60_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button60.Click
        Vehiclesp.secon.Text = "60"
        Me.Hide()
    End Sub

    Private Sub Button61_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button61.Click
        Vehiclesp.secon.Text = "61"
        Me.Hide()
    End Sub

    Private Sub Button64_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button64.Click
        Vehiclesp.secon.Text = "64"
        Me.Hide()
    End Sub

    Private Sub Button63_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button63.Click
        Vehiclesp.secon.Text = "63"
        Me.Hide()
    End Sub

    Private Sub Button62_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button62.Click
        Vehiclesp.secon.Text = "62"
        Me.Hide()
    End Sub

    Private Sub Button68_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button68.Click
        Vehiclesp.secon.Text = "68"
        Me.Hide()
    End Sub

    Private Sub Button65_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button65.Click
        Vehiclesp.secon.Text = "65"
        Me.Hide()
    End Sub

    Private Sub Button69_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button69.Click
        Vehiclesp.secon.Text = "69"
        Me.Hide()
    End Sub

    ''' <summary>
    ''' The text "78" is written even if secon already held a different pick from an earlier
    ''' showing. No handler here compares with or keeps the earlier value.
    ''' </summary>
    Private Sub Button78_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button78.Click
        Vehiclesp.secon.Text = "78"
        Me.Hide()
    End Sub

    Private Sub Button71_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button71.Click
        Vehiclesp.secon.Text = "71"
        Me.Hide()
    End Sub

    Private Sub Button79_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button79.Click
        Vehiclesp.secon.Text = "79"
        Me.Hide()
    End Sub

    Private Sub Button70_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button70.Click
        Vehiclesp.secon.Text = "70"
        Me.Hide()
    End Sub

    Private Sub Button73_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button73.Click
        Vehiclesp.secon.Text = "73"
        Me.Hide()
    End Sub

    Private Sub Button74_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button74.Click
        Vehiclesp.secon.Text = "74"
        Me.Hide()
    End Sub

    Private Sub Button77_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button77.Click
        Vehiclesp.secon.Text = "77"
        Me.Hide()
    End Sub

    Private Sub Button75_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button75.Click
        Vehiclesp.secon.Text = "75"
        Me.Hide()
    End Sub

    Private Sub Button76_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button76.Click
        Vehiclesp.secon.Text = "76"
        Me.Hide()
    End Sub

    Private Sub Button72_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button72.Click
        Vehiclesp.secon.Text = "72"
        Me.Hide()
    End Sub

    ''' <summary>
    ''' A reader that tests secon.Text against a fixed list of strings must include "85" exactly as
    ''' written here, with no leading zero or sign, for this pick to be recognised.
    ''' </summary>
    Private Sub Button85_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button85.Click
        Vehiclesp.secon.Text = "85"
        Me.Hide()
    End Sub

    Private Sub Button82_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button82.Click
        Vehiclesp.secon.Text = "82"
        Me.Hide()
    End Sub

    Private Sub Button87_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button87.Click
        Vehiclesp.secon.Text = "87"
        Me.Hide()
    End Sub

    Private Sub Button80_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button80.Click
        Vehiclesp.secon.Text = "80"
        Me.Hide()
    End Sub

    Private Sub Button88_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button88.Click
        Vehiclesp.secon.Text = "88"
        Me.Hide()
    End Sub

    Private Sub Button83_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button83.Click
        Vehiclesp.secon.Text = "83"
        Me.Hide()
    End Sub

    Private Sub Button89_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button89.Click
        Vehiclesp.secon.Text = "89"
        Me.Hide()
    End Sub

    Private Sub Button86_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button86.Click
        Vehiclesp.secon.Text = "86"
        Me.Hide()
    End Sub

    Private Sub Button84_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button84.Click
        Vehiclesp.secon.Text = "84"
        Me.Hide()
    End Sub

    Private Sub Button81_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button81.Click
        Vehiclesp.secon.Text = "81"
        Me.Hide()
    End Sub

    ''' <summary>
    ''' The three-digit values run from 100 up to 126. Together with red's -1, 126 is the largest
    ''' value this picker writes.
    ''' </summary>
    Private Sub Button109_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button109.Click
        Vehiclesp.secon.Text = "109"
        ' Hiding here does not clear secon. The value "109" stays until some later pick or other
        ' code writes the field again.
        Me.Hide()
    End Sub

    Private Sub Button102_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button102.Click
        Vehiclesp.secon.Text = "102"
        Me.Hide()
    End Sub

    Private Sub Button106_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button106.Click
        Vehiclesp.secon.Text = "106"
        Me.Hide()
    End Sub

    Private Sub Button101_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button101.Click
        Vehiclesp.secon.Text = "101"
        Me.Hide()
    End Sub

    Private Sub Button107_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button107.Click
        Vehiclesp.secon.Text = "107"
        Me.Hide()
    End Sub

    Private Sub Button103_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button103.Click
        Vehiclesp.secon.Text = "103"
        Me.Hide()
    End Sub

    Private Sub Button100_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button100.Click
        ' "100" is the first three-character value. As text it sorts before "11" and "2", so
        ' string order and numeric order disagree from this point on.
        Vehiclesp.secon.Text = "100"
        Me.Hide()
    End Sub

    Private Sub Button105_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button105.Click
        Vehiclesp.secon.Text = "105"
        Me.Hide()
    End Sub

    Private Sub Button104_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button104.Click
        Vehiclesp.secon.Text = "104"
        Me.Hide()
    End Sub

    Private Sub Button108_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button108.Click
        Vehiclesp.secon.Text = "108"
        Me.Hide()
    End Sub

    Private Sub Button114_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button114.Click
        Vehiclesp.secon.Text = "114"
        Me.Hide()
    End Sub

    Private Sub Button112_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button112.Click
        Vehiclesp.secon.Text = "112"
        Me.Hide()
    End Sub

    Private Sub Button117_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button117.Click
        Vehiclesp.secon.Text = "117"
        Me.Hide()
    End Sub

    Private Sub Button119_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button119.Click
        Vehiclesp.secon.Text = "119"
        Me.Hide()
    End Sub

    Private Sub Button116_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button116.Click
        Vehiclesp.secon.Text = "116"
        Me.Hide()
    End Sub

    Private Sub Button111_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button111.Click
        Vehiclesp.secon.Text = "111"
        Me.Hide()
    End Sub

    Private Sub Button118_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button118.Click
        Vehiclesp.secon.Text = "118"
        Me.Hide()
    End Sub

    Private Sub Button115_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button115.Click
        Vehiclesp.secon.Text = "115"
        Me.Hide()
    End Sub

    Private Sub Button113_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button113.Click
        Vehiclesp.secon.Text = "113"
        Me.Hide()
    End Sub

    Private Sub Button110_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button110.Click
        Vehiclesp.secon.Text = "110"
        Me.Hide()
    End Sub

    Private Sub Button126_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button126.Click
        ' As the largest value written, 126 fits an SByte (range -128 to 127), which also holds
        ' red's -1. CByte would accept 126 but throws an OverflowException on -1, so a reader
        ' converting to Byte fails only on red's pick.
        Vehiclesp.secon.Text = "126"
        Me.Hide()
    End Sub

    Private Sub Button123_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button123.Click
        Vehiclesp.secon.Text = "123"
        Me.Hide()
    End Sub

    Private Sub Button121_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button121.Click
        Vehiclesp.secon.Text = "121"
        Me.Hide()
    End Sub

    Private Sub Button120_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button120.Click
        Vehiclesp.secon.Text = "120"
        Me.Hide()
    End Sub

    Private Sub Button124_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button124.Click
        Vehiclesp.secon.Text = "124"
        Me.Hide()
    End Sub

    Private Sub Button125_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button125.Click
        Vehiclesp.secon.Text = "125"
        Me.Hide()
    End Sub

    Private Sub Button122_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button122.Click
        ' This handler, like the others, writes through Vehiclesp directly rather than raising an
        ' event or returning a result, so a caller learns of the pick only by reading secon after
        ' this form hides.
        Vehiclesp.secon.Text = "122"
        Me.Hide()
    End Sub

End Class
