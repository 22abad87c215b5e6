''' <summary>
''' The layout that the two colour palettes, color and color1, share: a grid of the 127 swatch
''' buttons, each in the game's vehicle colour of its number, and the red button below it.
''' </summary>
Friend Module Palette
    ''' <summary>
    ''' RGB value of each vehicle colour number, 0 to 126.
    ''' </summary>
    Private ReadOnly carcols() As Integer = {
        &H000000, &HF5F5F5, &H2A77A1, &H840410, &H263739, &H86446E, &HD78E10, &H4C75B7,
        &HBDBEC6, &H5E7072, &H46597A, &H656A79, &H5D7E8D, &H58595A, &HD6DAD6, &H9CA1A3,
        &H335F3F, &H730E1A, &H7B0A2A, &H9F9D94, &H3B4E78, &H732E3E, &H691E3B, &H96918C,
        &H515459, &H3F3E45, &HA5A9A7, &H635C5A, &H3D4A68, &H979592, &H421F21, &H5F272B,
        &H8494AB, &H767B7C, &H646464, &H5A5752, &H252527, &H2D3A35, &H93A396, &H6D7A88,
        &H221918, &H6F675F, &H7C1C2A, &H5F0A15, &H193826, &H5D1B20, &H9D9872, &H7A7560,
        &H989586, &HADB0B0, &H848988, &H304F45, &H4D6268, &H162248, &H272F4B, &H7D6256,
        &H9EA4AB, &H9C8D71, &H6D1822, &H4E6881, &H9C9C98, &H917347, &H661C26, &H949D9F,
        &HA4A7A5, &H8E8C46, &H341A1E, &H6A7A8C, &HAAAD8E, &HAB988F, &H851F2E, &H6F8297,
        &H585853, &H9AA790, &H601A23, &H20202C, &HA4A096, &HAA9D84, &H78222B, &H0E316D,
        &H722A3F, &H7B715E, &H741D28, &H1E2E32, &H4D322F, &H7C1B44, &H2E5B20, &H395A83,
        &H6D2837, &HA7A28F, &HAFB1B1, &H364155, &H6D6C6E, &H0F6A89, &H204B6B, &H2B3E57,
        &H9B9F9D, &H6C8495, &H4D8495, &HAE9B7F, &H406C8F, &H1F253B, &HAB9276, &H134573,
        &H96816C, &H64686A, &H105082, &HA19983, &H385694, &H525661, &H7F6956, &H8C929A,
        &H596E87, &H473532, &H44624F, &H730A27, &H223457, &H640D1B, &HA3ADC6, &H695853,
        &H9B8B80, &H620B1C, &H5B5D5E, &H624428, &H731827, &H1B376D, &HEC6AAE}

    ''' <summary>
    ''' Swatches per row; 127 swatches fill 8 rows, and the last row holds 15.
    ''' </summary>
    Private Const Columns As Integer = 16
    ''' <summary>
    ''' Side of each square swatch in pixels, which is also the height of the red button.
    ''' </summary>
    Private Const Side As Integer = 24

    ''' <summary>
    ''' swatches must hold no more buttons than carcols has entries, or carcols(n) throws
    ''' IndexOutOfRangeException.
    ''' </summary>
    Sub LayOut(ByVal form As Form, ByVal red As Button, ByVal swatches() As Button)
        For n As Integer = 0 To swatches.Length - 1
            swatches(n).Name = "Button" & n
            swatches(n).FlatStyle = FlatStyle.Flat
            ' FromArgb(Integer) takes alpha from the top byte, which is zero for every table
            ' entry, so alpha is forced to 255; entry 126, &HEC6AAE, gives &HFFEC6AAE.
            swatches(n).BackColor = System.Drawing.Color.FromArgb(255, System.Drawing.Color.FromArgb(carcols(n)))
            ' After an 8-pixel margin, the swatch goes to column n Mod 16 and row n \ 16; swatch
            ' 126 lands in column 14, row 7, which is (344, 176).
            swatches(n).Location = New Point(8 + (n Mod Columns) * Side, 8 + (n \ Columns) * Side)
            swatches(n).Size = New Size(Side, Side)
            swatches(n).TabIndex = n
            form.Controls.Add(swatches(n))
        Next
        ' The row count is rounded up, then the 8-pixel margin and an 8-pixel gap are added; 127
        ' swatches give 16 + 8 * 24 = 208.
        Dim bottom As Integer = 16 + ((swatches.Length + Columns - 1) \ Columns) * Side
        red.Name = "red"
        red.FlatStyle = FlatStyle.Flat
        red.BackColor = System.Drawing.Color.Maroon
        red.Text = "-1"
        red.Location = New Point(8, bottom)
        red.Size = New Size(Columns * Side, Side)
        ' Tab order runs through the swatches and ends on the red button.
        red.TabIndex = swatches.Length
        form.Controls.Add(red)
        ' For 127 swatches this is 16 + 384 = 400 wide and 208 + 24 + 8 = 240 high, which leaves
        ' an 8-pixel margin round everything.
        form.ClientSize = New Size(16 + Columns * Side, bottom + Side + 8)
    End Sub
End Module
