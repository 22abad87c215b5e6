Partial Public Class color
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' red is declared WithEvents so the Handles clause on red_Click can attach to it. Assigning a
    ''' new Button to this field moves that handler to the new button. Timer1_Tick also reads and
    ''' writes red's BackColor.
    ''' </summary>
    Friend WithEvents red As System.Windows.Forms.Button

    '----------------------------------------------------COLOURS------------------------------------------------------------------
  
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' This handler has no Handles clause, so a click reaches it only where it is attached with
        ' AddHandler. The same holds for every swatch handler below that lacks one.
        Vehiclesp.prim.Text = "1"
        ' The number is written before the palette hides. Hide only makes the window invisible and
        ' does not dispose it, so the same instance and its state are reused on the next Show.
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Each swatch writes, as text, the colour number that matches its own button name. There is no
    ''' parsing or range check here, so the field receives exactly this string. Setting Text raises
    ''' the field's TextChanged event only when the new text differs from the old, so picking the
    ''' current number again raises nothing.
    ''' </summary>
    Private Sub Button0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button0.Click
        ' Unlike the handlers for Button1 through Button25, this one carries a Handles clause, so
        ' clicks on Button0 reach it with no AddHandler call. The value it writes is the single
        ' character "0".
        Vehiclesp.prim.Text = "0"
        ' Hide acts only on Me, the palette instance whose swatch was clicked. Nothing here shows,
        ' activates or focuses Vehiclesp, and the handler ends right after this call.
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Neither sender nor e is read, so the value written depends only on which handler runs, not
    ''' on which control raised the click. Attached to any other button, this Sub still writes "2".
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Assigning Text replaces the whole content of prim. Whatever it held before, including an
        ' earlier pick, is discarded rather than appended to.
        Vehiclesp.prim.Text = "2"
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Every swatch targets the same member, Vehiclesp.prim, so the palette reports to that one
    ''' field no matter which code showed it. Two callers that share the palette also share that
    ''' field.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Vehiclesp.prim.Text = "5"
        Me.Hide()
    End Sub
    ''' <summary>
    ''' These unwired handlers are Private Subs, so an AddHandler that attaches one must run inside
    ''' this class, where AddressOf Button4_Click can name it.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Vehiclesp.prim.Text = "4"
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Renaming Button3 in the designer does not change this literal. The written value stays "3"
    ''' until this line itself is edited.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Vehiclesp.prim.Text = "3"
        Me.Hide()
    End Sub
    ''' <summary>
    ''' "9" is the last single-character value among these handlers. From "10" upward the strings
    ''' have two characters, and from "100" upward they have three.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Vehiclesp.prim.Text = "9"
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Because prim holds text, comparing picks as strings gives a different order from comparing
    ''' them as numbers. Ordinally, "8" sorts after "18" because the first characters are '8' and
    ''' '1'.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Vehiclesp.prim.Text = "8"
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Conversion is left to whatever reads prim. Integer.Parse("7") gives 7, and Integer.Parse
    ''' succeeds on every literal in this class, since each is digits with at most a leading minus
    ''' sign.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Vehiclesp.prim.Text = "7"
        Me.Hide()
    End Sub
    ''' <summary>
    ''' If Button6 is not attached with AddHandler, a click on it does nothing here. prim keeps its
    ''' old text and the palette stays open.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Vehiclesp.prim.Text = "6"
        Me.Hide()
    End Sub
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Numbers are written without padding, so this gives "10" and a one-digit swatch gives
        ' "1". The literal alone sets the value; the order of handlers in the file does not
        ' matter.
        Vehiclesp.prim.Text = "10"
        Me.Hide()
    End Sub
    ''' <summary>
    ''' String comparison also inverts order in the teens. As text, "18" sorts before "2" because
    ''' '1' is below '2', even though 18 is the larger number.
    ''' </summary>
    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Vehiclesp.prim.Text = "18"
        Me.Hide()
    End Sub
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Vehiclesp.prim.Text = "17"
        Me.Hide()
    End Sub
    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Vehiclesp.prim.Text = "19"
        Me.Hide()
    End Sub
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Vehiclesp.prim.Text = "16"
        Me.Hide()
    End Sub
    ''' <summary>
    ''' The pick is passed by setting a property on a control of another form directly. No event,
    ''' return value or field of this class carries it, so prim's Text is the only thing this
    ''' handler records.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Vehiclesp.prim.Text = "15"
        Me.Hide()
    End Sub
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Vehiclesp.prim.Text = "14"
        Me.Hide()
    End Sub
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Vehiclesp.prim.Text = "13"
        Me.Hide()
    End Sub
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Vehiclesp.prim.Text = "12"
        Me.Hide()
    End Sub
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Vehiclesp.prim.Text = "11"
        Me.Hide()
    End Sub

    ''' <summary>
    ''' From here on the handlers carry Handles clauses and are wired directly to their buttons.
    ''' Renaming a button field without updating its Handles clause stops the build.
    ''' </summary>
    Private Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button28.Click
        ' Handles Button28.Click binds this Sub at compile time, and the language accepts that
        ' only because Button28 is declared WithEvents, in the same way as red.
        Vehiclesp.prim.Text = "28"
        Me.Hide()
    End Sub
    Private Sub Button29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button29.Click
        Vehiclesp.prim.Text = "29"
        Me.Hide()
    End Sub
    ''' <summary>
    ''' In the twenties, Button20 through Button25 have no Handles clause while Button26 through
    ''' Button29 have one. Only those last four fire without AddHandler.
    ''' </summary>
    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Vehiclesp.prim.Text = "22"
        Me.Hide()
    End Sub
    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Vehiclesp.prim.Text = "21"
        Me.Hide()
    End Sub
    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Vehiclesp.prim.Text = "24"
        Me.Hide()
    End Sub
    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Vehiclesp.prim.Text = "25"
        Me.Hide()
    End Sub
    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Vehiclesp.prim.Text = "23"
        Me.Hide()
    End Sub
    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Vehiclesp.prim.Text = "20"
        Me.Hide()
    End Sub
    ''' <summary>
    ''' If a second Sub also declared Handles Button26.Click, both would run on each click, and prim
    ''' would end with whichever wrote last.
    ''' </summary>
    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        Vehiclesp.prim.Text = "26"
        Me.Hide()
    End Sub
    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click
        Vehiclesp.prim.Text = "27"
        Me.Hide()
    End Sub

    ''' <summary>
    ''' From this handler onward, every Sub carries a Handles clause. Each of these swatches works
    ''' as soon as its button is assigned to its WithEvents field.
    ''' </summary>
    Private Sub Button34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button34.Click
        Vehiclesp.prim.Text = "34"
        Me.Hide()
    End Sub
    Private Sub Button33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button33.Click
        Vehiclesp.prim.Text = "33"
        Me.Hide()
    End Sub
    Private Sub Button32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button32.Click
        Vehiclesp.prim.Text = "32"
        Me.Hide()
    End Sub
    Private Sub Button31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button31.Click
        Vehiclesp.prim.Text = "31"
        Me.Hide()
    End Sub
    Private Sub Button30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button30.Click
        Vehiclesp.prim.Text = "30"
        Me.Hide()
    End Sub
    Private Sub Button39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button39.Click
        Vehiclesp.prim.Text = "39"
        Me.Hide()
    End Sub
    Private Sub Button38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button38.Click
        Vehiclesp.prim.Text = "38"
        Me.Hide()
    End Sub
    Private Sub Button37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button37.Click
        Vehiclesp.prim.Text = "37"
        Me.Hide()
    End Sub
    Private Sub Button36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button36.Click
        Vehiclesp.prim.Text = "36"
        Me.Hide()
    End Sub
    Private Sub Button35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button35.Click
        Vehiclesp.prim.Text = "35"
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Handlers for the forties and fifties appear in no numeric order (58, 47, 57, 50, and so on).
    ''' Each literal still matches its own button name, so find a value by searching for it, not by
    ''' its position.
    ''' </summary>
    Private Sub Button58_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button58.Click
        Vehiclesp.prim.Text = "58"
        ' If the palette was opened with ShowDialog, hiding it ends that modal call, and control
        ' returns to the code after ShowDialog. If it was opened with Show, that code has already
        ' moved on.
        Me.Hide()
    End Sub
    Private Sub Button47_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button47.Click
        Vehiclesp.prim.Text = "47"
        Me.Hide()
    End Sub
    Private Sub Button57_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button57.Click
        Vehiclesp.prim.Text = "57"
        Me.Hide()
    End Sub
    Private Sub Button50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button50.Click
        Vehiclesp.prim.Text = "50"
        Me.Hide()
    End Sub
    Private Sub Button49_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button49.Click
        Vehiclesp.prim.Text = "49"
        Me.Hide()
    End Sub
    Private Sub Button59_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button59.Click
        Vehiclesp.prim.Text = "59"
        Me.Hide()
    End Sub
    Private Sub Button54_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button54.Click
        Vehiclesp.prim.Text = "54"
        Me.Hide()
    End Sub
    Private Sub Button45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button45.Click
        Vehiclesp.prim.Text = "45"
        Me.Hide()
    End Sub
    Private Sub Button56_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button56.Click
        Vehiclesp.prim.Text = "56"
        Me.Hide()
    End Sub
    Private Sub Button41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button41.Click
        Vehiclesp.prim.Text = "41"
        Me.Hide()
    End Sub
    Private Sub Button53_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button53.Click
        Vehiclesp.prim.Text = "53"
        Me.Hide()
    End Sub
    Private Sub Button44_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button44.Click
        Vehiclesp.prim.Text = "44"
        Me.Hide()
    End Sub
    Private Sub Button55_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button55.Click
        Vehiclesp.prim.Text = "55"
        Me.Hide()
    End Sub
    Private Sub Button48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button48.Click
        Vehiclesp.prim.Text = "48"
        Me.Hide()
    End Sub
    Private Sub Button52_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button52.Click
        Vehiclesp.prim.Text = "52"
        Me.Hide()
    End Sub
    Private Sub Button51_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button51.Click
        Vehiclesp.prim.Text = "51"
        Me.Hide()
    End Sub
    Private Sub Button46_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button46.Click
        Vehiclesp.prim.Text = "46"
        Me.Hide()
    End Sub
    Private Sub Button43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button43.Click
        Vehiclesp.prim.Text = "43"
        Me.Hide()
    End Sub
    Private Sub Button40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button40.Click
        Vehiclesp.prim.Text = "40"
        Me.Hide()
    End Sub
    Private Sub Button42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button42.Click
        Vehiclesp.prim.Text = "42"
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Each handler here writes a different literal, one per button name. Among these handlers, a
    ''' given text in prim therefore identifies exactly one swatch.
    ''' </summary>
    Private Sub Button67_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button67.Click
        Vehiclesp.prim.Text = "67"
        Me.Hide()
    End Sub
    Private Sub Button66_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button66.Click
        Vehiclesp.prim.Text = "66"
        Me.Hide()
    End Sub
    Private Sub Button60_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button60.Click
        Vehiclesp.prim.Text = "60"
        Me.Hide()
    End Sub
    Private Sub Button61_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button61.Click
        Vehiclesp.prim.Text = "61"
        Me.Hide()
    End Sub
    Private Sub Button64_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button64.Click
        Vehiclesp.prim.Text = "64"
        Me.Hide()
    End Sub
    Private Sub Button63_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button63.Click
        Vehiclesp.prim.Text = "63"
        Me.Hide()
    End Sub
    Private Sub Button62_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button62.Click
        Vehiclesp.prim.Text = "62"
        Me.Hide()
    End Sub
    Private Sub Button68_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button68.Click
        Vehiclesp.prim.Text = "68"
        Me.Hide()
    End Sub
    Private Sub Button65_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button65.Click
        Vehiclesp.prim.Text = "65"
        Me.Hide()
    End Sub
    Private Sub Button69_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button69.Click
        Vehiclesp.prim.Text = "69"
        Me.Hide()
    End Sub

    Private Sub Button78_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button78.Click
        Vehiclesp.prim.Text = "78"
        Me.Hide()
    End Sub
    Private Sub Button71_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button71.Click
        Vehiclesp.prim.Text = "71"
        Me.Hide()
    End Sub
    Private Sub Button79_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button79.Click
        Vehiclesp.prim.Text = "79"
        Me.Hide()
    End Sub
    Private Sub Button70_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button70.Click
        Vehiclesp.prim.Text = "70"
        Me.Hide()
    End Sub
    Private Sub Button73_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button73.Click
        Vehiclesp.prim.Text = "73"
        Me.Hide()
    End Sub
    Private Sub Button74_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button74.Click
        Vehiclesp.prim.Text = "74"
        Me.Hide()
    End Sub
    Private Sub Button77_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button77.Click
        Vehiclesp.prim.Text = "77"
        Me.Hide()
    End Sub
    Private Sub Button75_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button75.Click
        Vehiclesp.prim.Text = "75"
        Me.Hide()
    End Sub
    Private Sub Button76_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button76.Click
        Vehiclesp.prim.Text = "76"
        Me.Hide()
    End Sub
    Private Sub Button72_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button72.Click
        Vehiclesp.prim.Text = "72"
        Me.Hide()
    End Sub

    ''' <summary>
    ''' If prim has a TextChanged handler, it runs synchronously inside this assignment and before
    ''' Hide, so code there still sees the palette as visible.
    ''' </summary>
    Private Sub Button85_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button85.Click
        Vehiclesp.prim.Text = "85"
        Me.Hide()
    End Sub
    Private Sub Button82_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button82.Click
        Vehiclesp.prim.Text = "82"
        Me.Hide()
    End Sub
    Private Sub Button87_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button87.Click
        Vehiclesp.prim.Text = "87"
        Me.Hide()
    End Sub
    Private Sub Button80_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button80.Click
        Vehiclesp.prim.Text = "80"
        Me.Hide()
    End Sub
    Private Sub Button88_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button88.Click
        Vehiclesp.prim.Text = "88"
        Me.Hide()
    End Sub
    Private Sub Button83_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button83.Click
        Vehiclesp.prim.Text = "83"
        Me.Hide()
    End Sub
    Private Sub Button89_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button89.Click
        Vehiclesp.prim.Text = "89"
        Me.Hide()
    End Sub
    Private Sub Button86_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button86.Click
        Vehiclesp.prim.Text = "86"
        Me.Hide()
    End Sub
    Private Sub Button84_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button84.Click
        Vehiclesp.prim.Text = "84"
        Me.Hide()
    End Sub
    Private Sub Button81_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button81.Click
        Vehiclesp.prim.Text = "81"
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Three-digit numbers pass through unchanged, so this gives the three characters "109".
    ''' </summary>
    Private Sub Button109_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button109.Click
        Vehiclesp.prim.Text = "109"
        Me.Hide()
    End Sub
    Private Sub Button102_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button102.Click
        Vehiclesp.prim.Text = "102"
        Me.Hide()
    End Sub
    Private Sub Button106_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button106.Click
        Vehiclesp.prim.Text = "106"
        Me.Hide()
    End Sub
    Private Sub Button101_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button101.Click
        Vehiclesp.prim.Text = "101"
        Me.Hide()
    End Sub
    Private Sub Button107_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button107.Click
        Vehiclesp.prim.Text = "107"
        Me.Hide()
    End Sub
    Private Sub Button103_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button103.Click
        Vehiclesp.prim.Text = "103"
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Every non-negative value written here is at most 126 and fits in a Byte. The "-1" written by
    ''' the flashing swatch does not, so Byte.Parse on prim's text would throw OverflowException for
    ''' that one pick.
    ''' </summary>
    Private Sub Button100_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button100.Click
        Vehiclesp.prim.Text = "100"
        Me.Hide()
    End Sub
    Private Sub Button105_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button105.Click
        Vehiclesp.prim.Text = "105"
        Me.Hide()
    End Sub
    Private Sub Button104_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button104.Click
        Vehiclesp.prim.Text = "104"
        Me.Hide()
    End Sub
    Private Sub Button108_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button108.Click
        Vehiclesp.prim.Text = "108"
        Me.Hide()
    End Sub

    ''' <summary>
    ''' In the hundreds, ordinal order again differs from numeric order. "114" sorts before "12" and
    ''' before "9", since the first differing characters are '1' against '2' and '1' against '9'.
    ''' </summary>
    Private Sub Button114_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button114.Click
        Vehiclesp.prim.Text = "114"
        Me.Hide()
    End Sub
    Private Sub Button112_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button112.Click
        Vehiclesp.prim.Text = "112"
        Me.Hide()
    End Sub
    Private Sub Button117_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button117.Click
        Vehiclesp.prim.Text = "117"
        Me.Hide()
    End Sub
    Private Sub Button119_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button119.Click
        Vehiclesp.prim.Text = "119"
        Me.Hide()
    End Sub
    Private Sub Button116_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button116.Click
        Vehiclesp.prim.Text = "116"
        Me.Hide()
    End Sub
    Private Sub Button111_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button111.Click
        Vehiclesp.prim.Text = "111"
        Me.Hide()
    End Sub
    Private Sub Button118_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button118.Click
        Vehiclesp.prim.Text = "118"
        Me.Hide()
    End Sub
    Private Sub Button115_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button115.Click
        Vehiclesp.prim.Text = "115"
        Me.Hide()
    End Sub
    Private Sub Button113_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button113.Click
        Vehiclesp.prim.Text = "113"
        Me.Hide()
    End Sub
    Private Sub Button110_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button110.Click
        Vehiclesp.prim.Text = "110"
        Me.Hide()
    End Sub


    ''' <summary>
    ''' "126" is the largest value any handler here writes and "-1" the smallest. After parsing, an
    ''' SByte, whose range is -128 to 127, holds every pick.
    ''' </summary>
    Private Sub Button126_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button126.Click
        Vehiclesp.prim.Text = "126"
        Me.Hide()
    End Sub
    Private Sub Button123_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button123.Click
        Vehiclesp.prim.Text = "123"
        Me.Hide()
    End Sub
    Private Sub Button121_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button121.Click
        Vehiclesp.prim.Text = "121"
        Me.Hide()
    End Sub
    Private Sub Button120_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button120.Click
        Vehiclesp.prim.Text = "120"
        Me.Hide()
    End Sub
    Private Sub Button124_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button124.Click
        Vehiclesp.prim.Text = "124"
        Me.Hide()
    End Sub
    Private Sub Button125_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button125.Click
        Vehiclesp.prim.Text = "125"
        Me.Hide()
    End Sub
    Private Sub Button122_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button122.Click
        Vehiclesp.prim.Text = "122"
        ' Once hidden, the palette needs an explicit Show or ShowDialog to appear again. No
        ' handler in this class makes it visible.
        Me.Hide()
    End Sub

    ''' <summary>
    ''' The flashing swatch always writes -1, whatever colour it shows when clicked. The colour
    ''' cycle is display only.
    ''' </summary>
    Private Sub red_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles red.Click
        ' The minus sign is part of the string, so prim receives the two characters "-1".
        Vehiclesp.prim.Text = "-1"
        ' Hiding does not stop Timer1. If the timer is enabled, red keeps cycling while the
        ' palette is hidden.
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Steps red through four colours, one per tick: Maroon, SkyBlue, Khaki, HotPink, then back to
    ''' Maroon. A full cycle takes four ticks, so with an Interval of 250 ms one cycle lasts one
    ''' second.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Color equality compares the named colour and not just the ARGB value. A BackColor set
        ' with Color.FromArgb to Maroon's values does not match here. If red starts on any colour
        ' outside these four, no branch runs and it never changes.
        If red.BackColor = System.Drawing.Color.Maroon Then
            ' ElseIf makes each tick advance exactly one step. With four separate If statements, a
            ' Maroon button would pass through SkyBlue, Khaki and HotPink in the same tick and end
            ' on Maroon again, so it would never visibly change.
            red.BackColor = System.Drawing.Color.SkyBlue
        ElseIf red.BackColor = System.Drawing.Color.SkyBlue Then
            ' Starting from Maroon, tick 1 gives SkyBlue and tick 2 gives Khaki. Each assignment
            ' uses a named Color, so the equality tests on the next tick match it.
            red.BackColor = System.Drawing.Color.Khaki
        ElseIf red.BackColor = System.Drawing.Color.Khaki Then
            ' Tick 3 reaches HotPink and tick 4 returns to Maroon. Starting on SkyBlue instead
            ' only shifts the phase, and the cycle still takes four ticks.
            red.BackColor = System.Drawing.Color.HotPink
        ElseIf red.BackColor = System.Drawing.Color.HotPink Then
            ' Going back to Maroon closes the loop. A colour added to the cycle needs its own
            ' ElseIf test and must be set by one of the other branches, or the flashing stops on
            ' it.
            red.BackColor = System.Drawing.Color.Maroon
        End If
    End Sub

End Class
