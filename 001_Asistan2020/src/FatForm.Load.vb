' Sizes the form as a half-scale preview of the default printed page and places two buttons from
' that size. It routes mouse presses on a chosen set of labels to one shared handler. If
' Fatura.tpl exists beside the program, it reads one ¦-separated line and applies visibility,
' font, colour and position to labels 00 to 63, and to 64 and 65 as well when the line has exactly
' 537 fields. Then it fills the texts of the labels from 56 onward. Option Compare Text makes
' string comparisons in this file case-insensitive, but the field tests against 0 below are
' numeric and are not affected by it.
Option Compare Text

Partial Class FatForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on the form's Load event, so every size and position below is fixed before the form is
    ''' first shown. The steps depend on their order: Width and Height come first because both
    ''' buttons are placed from them, and the template is applied last so that its positions
    ''' override the designer values. The method returns nothing; its result is the state of the
    ''' form, the buttons and the labels.
    ''' </summary>
    Private Sub FatForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' PageSettings.Bounds is in hundredths of an inch. On .NET it is the whole page at 0, 0.
        ' Mono's starts at the left and top margins and leaves the margins out on both sides; its
        ' margins are equal, so twice X and Y add them back. Halving the page and assigning it to the
        ' pixel Width makes the form a scaled preview of the page. A page 850 wide gives a form
        ' 425 pixels wide. An odd width such as 827 gives 413.5, and VB rounds that to the even
        ' 414.
        Width = (PrintDocument1.DefaultPageSettings.Bounds.Width + 2 * PrintDocument1.DefaultPageSettings.Bounds.X) / 2
        ' Uses the same scaling as the width, with Y for the top and bottom margins. A page 1100
        ' high gives a form 550 pixels high, and 1169 gives 584.5, which rounds to the even 584.
        ' Height is the outer window height, title bar included.
        Height = (PrintDocument1.DefaultPageSettings.Bounds.Height + 2 * PrintDocument1.DefaultPageSettings.Bounds.Y) / 2
        ' BtnExt sits 3 pixels below the top and 26 pixels in from the right edge, so it follows
        ' whatever width the page produced; with a 425-pixel form its Left is 399. This has to
        ' stay after the Width assignment, or it would be placed from the designer width.
        BtnExt.Top = 3
        BtnExt.Left = Width - 26
        ' The form opens at a fixed screen position, 100 pixels down and 39 across, whatever the
        ' page size.
        Top = 100
        Left = 39

        ' Command1 is placed the same way against the bottom-right corner: 30 pixels above the
        ' bottom edge and 163 in from the right. For a 425 by 550 form that gives Top 520 and Left
        ' 262.
        Command1.Top = Height - 30
        Command1.Left = Width - 163

        ' Labels 01 to 10 and 47 to 65 share one MouseDown handler, TumAlanlarClick, which
        ' receives the pressed label as its sender. Labels 00 and 11 to 46 get no handler here. To
        ' make another label respond to a press, add one line to this list.
        AddHandler _FatLbl_01.MouseDown, AddressOf TumAlanlarClick
        AddHandler _FatLbl_02.MouseDown, AddressOf TumAlanlarClick
        AddHandler _FatLbl_03.MouseDown, AddressOf TumAlanlarClick
        AddHandler _FatLbl_04.MouseDown, AddressOf TumAlanlarClick
        AddHandler _FatLbl_05.MouseDown, AddressOf TumAlanlarClick
        AddHandler _FatLbl_06.MouseDown, AddressOf TumAlanlarClick
        AddHandler _FatLbl_07.MouseDown, AddressOf TumAlanlarClick
        AddHandler _FatLbl_08.MouseDown, AddressOf TumAlanlarClick
        AddHandler _FatLbl_09.MouseDown, AddressOf TumAlanlarClick
        AddHandler _FatLbl_10.MouseDown, AddressOf TumAlanlarClick
        AddHandler _FatLbl_47.MouseDown, AddressOf TumAlanlarClick
        AddHandler _FatLbl_48.MouseDown, AddressOf TumAlanlarClick
        AddHandler _FatLbl_49.MouseDown, AddressOf TumAlanlarClick
        AddHandler _FatLbl_50.MouseDown, AddressOf TumAlanlarClick
        AddHandler _FatLbl_51.MouseDown, AddressOf TumAlanlarClick
        AddHandler _FatLbl_52.MouseDown, AddressOf TumAlanlarClick
        AddHandler _FatLbl_53.MouseDown, AddressOf TumAlanlarClick
        AddHandler _FatLbl_54.MouseDown, AddressOf TumAlanlarClick
        AddHandler _FatLbl_55.MouseDown, AddressOf TumAlanlarClick
        AddHandler _FatLbl_56.MouseDown, AddressOf TumAlanlarClick
        AddHandler _FatLbl_57.MouseDown, AddressOf TumAlanlarClick
        AddHandler _FatLbl_58.MouseDown, AddressOf TumAlanlarClick
        AddHandler _FatLbl_59.MouseDown, AddressOf TumAlanlarClick
        AddHandler _FatLbl_60.MouseDown, AddressOf TumAlanlarClick
        AddHandler _FatLbl_61.MouseDown, AddressOf TumAlanlarClick
        AddHandler _FatLbl_62.MouseDown, AddressOf TumAlanlarClick
        AddHandler _FatLbl_63.MouseDown, AddressOf TumAlanlarClick
        AddHandler _FatLbl_64.MouseDown, AddressOf TumAlanlarClick
        AddHandler _FatLbl_65.MouseDown, AddressOf TumAlanlarClick

        ' F1GLblIdx is set before the template check, so it holds 99 whether or not Fatura.tpl
        ' exists. 99 lies outside the 00 to 65 range of label numbers used in this method.
        F1GLblIdx = 99

        ' satirM holds the raw template line and SatirB holds its fields after splitting. Both are
        ' local, so nothing from the file outlives this call except what is copied into the
        ' labels.
        Dim satirM As String
        Dim SatirB() As String
        ' The template is optional. When Fatura.tpl is absent from the application folder, every
        ' label keeps its designer settings and only the sizing and handlers above take effect.
        ' The path is built by plain concatenation with a backslash separator.
        If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\Fatura.tpl") Then
            ' Visual Basic's numbered file I/O is used with the fixed file number 1, so that
            ' number must not be open anywhere else when this runs, or FileOpen throws.
            FileOpen(1, My.Application.Info.DirectoryPath & "\Fatura.tpl", OpenMode.Input)
            ' Only the first line of the file is read. The whole layout has to be stored on that
            ' single line, and any further lines are ignored.
            ' The file is closed before any field is parsed, and also when the read throws (an
            ' empty file). A malformed value below then throws with file number 1 already
            ' released, so a later open of the same number is not blocked.
            Try
                satirM = LineInput(1)
            Finally
                FileClose(1)
            End Try
            ' Fields are split on the broken-bar character ¦, and each field's index alone fixes
            ' its meaning, so adding, removing or reordering a field shifts every index below. A
            ' line with no separator gives a single field, and reading index 6 then throws at the
            ' latest. An exception in any block ends the method: labels already handled keep what
            ' was applied, and later labels keep their designer values.
            SatirB = Split(satirM, "¦")
            ' Each label owns a block of eight fields starting at 8 times its number. Offset 0 is
            ' the visibility flag, 1 the font family name, 2 the size in points, 4 the style, 5
            ' the colour, 6 Top and 7 Left. Offset 3 is not read by this method. _FatLbl_00
            ' therefore uses fields 0 to 7.
            With _FatLbl_00
                ' The flag is compared with the Integer 0, so the field is converted to a number
                ' rather than compared as text. "0" hides the label, any other number such as "1"
                ' or "-1" shows it, and a non-numeric field throws InvalidCastException.
                .Visible = IIf(SatirB(0) = 0, False, True)
                ' Top and Left are converted from text to Integer pixels relative to the form's
                ' client area, replacing the designer positions. A value with a fraction is
                ' rounded to even, so "12.5" gives 12.
                .Top = SatirB(6)
                .Left = SatirB(7)
                ' The size is parsed by CDec with the current culture's decimal separator, then
                ' narrowed to Single for the Font constructor; under a comma-decimal culture
                ' "9,75" gives 9.75 points. The style field holds the numeric FontStyle flags,
                ' which add up: 0 Regular, 1 Bold, 2 Italic, 4 Underline, 8 Strikeout, so 3 means
                ' bold italic.
                .Font = New System.Drawing.Font(SatirB(1), Convert.ToSingle(CDec(SatirB(2))), CType(SatirB(4), System.Drawing.FontStyle))
                ' The colour field is a signed 32-bit ARGB integer with alpha in the top byte, so
                ' -16777216 is opaque black (alpha 255, with red, green and blue at 0). A value
                ' outside the Integer range throws OverflowException.
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(5))
            End With
            ' _FatLbl_01 uses the block starting at 8: flag 8, font 9, size 10, style 12, colour
            ' 13, Top 14, Left 15. Each following block adds 8 to every index.
            With _FatLbl_01
                .Visible = IIf(SatirB(8) = 0, False, True)
                .Top = SatirB(14)
                .Left = SatirB(15)
                .Font = New System.Drawing.Font(SatirB(9), Convert.ToSingle(CDec(SatirB(10))), CType(SatirB(12), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(13))
            End With
            With _FatLbl_02
                .Visible = IIf(SatirB(16) = 0, False, True)
                .Top = SatirB(22)
                .Left = SatirB(23)
                .Font = New System.Drawing.Font(SatirB(17), Convert.ToSingle(CDec(SatirB(18))), CType(SatirB(20), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(21))
            End With
            ' _FatLbl_03 starts at 24 (8 × 3), so its flag is field 24 and its Left is field 31.
            With _FatLbl_03
                .Visible = IIf(SatirB(24) = 0, False, True)
                .Top = SatirB(30)
                .Left = SatirB(31)
                .Font = New System.Drawing.Font(SatirB(25), Convert.ToSingle(CDec(SatirB(26))), CType(SatirB(28), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(29))
            End With
            With _FatLbl_04
                ' A hidden label is still restyled and moved; the flag controls only Visible, so
                ' switching it on later shows the label at the stored position.
                .Visible = IIf(SatirB(32) = 0, False, True)
                .Top = SatirB(38)
                .Left = SatirB(39)
                .Font = New System.Drawing.Font(SatirB(33), Convert.ToSingle(CDec(SatirB(34))), CType(SatirB(36), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(37))
            End With
            With _FatLbl_05
                .Visible = IIf(SatirB(40) = 0, False, True)
                .Top = SatirB(46)
                .Left = SatirB(47)
                .Font = New System.Drawing.Font(SatirB(41), Convert.ToSingle(CDec(SatirB(42))), CType(SatirB(44), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(45))
            End With
            With _FatLbl_06
                .Visible = IIf(SatirB(48) = 0, False, True)
                .Top = SatirB(54)
                .Left = SatirB(55)
                .Font = New System.Drawing.Font(SatirB(49), Convert.ToSingle(CDec(SatirB(50))), CType(SatirB(52), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(53))
            End With
            With _FatLbl_07
                .Visible = IIf(SatirB(56) = 0, False, True)
                .Top = SatirB(62)
                .Left = SatirB(63)
                .Font = New System.Drawing.Font(SatirB(57), Convert.ToSingle(CDec(SatirB(58))), CType(SatirB(60), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(61))
            End With
            With _FatLbl_08
                .Visible = IIf(SatirB(64) = 0, False, True)
                .Top = SatirB(70)
                .Left = SatirB(71)
                .Font = New System.Drawing.Font(SatirB(65), Convert.ToSingle(CDec(SatirB(66))), CType(SatirB(68), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(69))
            End With
            With _FatLbl_09
                .Visible = IIf(SatirB(72) = 0, False, True)
                .Top = SatirB(78)
                .Left = SatirB(79)
                .Font = New System.Drawing.Font(SatirB(73), Convert.ToSingle(CDec(SatirB(74))), CType(SatirB(76), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(77))
            End With
            ' _FatLbl_10 starts at 80 (8 × 10): flag 80, font 81, size 82, style 84, colour 85,
            ' Top 86, Left 87.
            With _FatLbl_10
                .Visible = IIf(SatirB(80) = 0, False, True)
                .Top = SatirB(86)
                .Left = SatirB(87)
                .Font = New System.Drawing.Font(SatirB(81), Convert.ToSingle(CDec(SatirB(82))), CType(SatirB(84), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(85))
            End With
            ' _FatLbl_11 through _FatLbl_46 received no MouseDown handler above, so these blocks
            ' only restyle and move them.
            With _FatLbl_11
                .Visible = IIf(SatirB(88) = 0, False, True)
                .Top = SatirB(94)
                .Left = SatirB(95)
                .Font = New System.Drawing.Font(SatirB(89), Convert.ToSingle(CDec(SatirB(90))), CType(SatirB(92), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(93))
            End With
            With _FatLbl_12
                .Visible = IIf(SatirB(96) = 0, False, True)
                .Top = SatirB(102)
                .Left = SatirB(103)
                .Font = New System.Drawing.Font(SatirB(97), Convert.ToSingle(CDec(SatirB(98))), CType(SatirB(100), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(101))
            End With
            With _FatLbl_13
                .Visible = IIf(SatirB(104) = 0, False, True)
                .Top = SatirB(110)
                .Left = SatirB(111)
                .Font = New System.Drawing.Font(SatirB(105), Convert.ToSingle(CDec(SatirB(106))), CType(SatirB(108), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(109))
            End With
            ' _FatLbl_14 starts at 112; its Top is field 118 and its Left is field 119.
            With _FatLbl_14
                .Visible = IIf(SatirB(112) = 0, False, True)
                .Top = SatirB(118)
                .Left = SatirB(119)
                .Font = New System.Drawing.Font(SatirB(113), Convert.ToSingle(CDec(SatirB(114))), CType(SatirB(116), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(117))
            End With
            With _FatLbl_15
                .Visible = IIf(SatirB(120) = 0, False, True)
                .Top = SatirB(126)
                .Left = SatirB(127)
                .Font = New System.Drawing.Font(SatirB(121), Convert.ToSingle(CDec(SatirB(122))), CType(SatirB(124), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(125))
            End With
            With _FatLbl_16
                .Visible = IIf(SatirB(128) = 0, False, True)
                .Top = SatirB(134)
                .Left = SatirB(135)
                .Font = New System.Drawing.Font(SatirB(129), Convert.ToSingle(CDec(SatirB(130))), CType(SatirB(132), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(133))
            End With
            With _FatLbl_17
                .Visible = IIf(SatirB(136) = 0, False, True)
                .Top = SatirB(142)
                .Left = SatirB(143)
                .Font = New System.Drawing.Font(SatirB(137), Convert.ToSingle(CDec(SatirB(138))), CType(SatirB(140), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(141))
            End With
            With _FatLbl_18
                .Visible = IIf(SatirB(144) = 0, False, True)
                .Top = SatirB(150)
                .Left = SatirB(151)
                .Font = New System.Drawing.Font(SatirB(145), Convert.ToSingle(CDec(SatirB(146))), CType(SatirB(148), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(149))
            End With
            With _FatLbl_19
                .Visible = IIf(SatirB(152) = 0, False, True)
                .Top = SatirB(158)
                .Left = SatirB(159)
                .Font = New System.Drawing.Font(SatirB(153), Convert.ToSingle(CDec(SatirB(154))), CType(SatirB(156), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(157))
            End With
            With _FatLbl_20
                .Visible = IIf(SatirB(160) = 0, False, True)
                .Top = SatirB(166)
                .Left = SatirB(167)
                .Font = New System.Drawing.Font(SatirB(161), Convert.ToSingle(CDec(SatirB(162))), CType(SatirB(164), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(165))
            End With
            With _FatLbl_21
                .Visible = IIf(SatirB(168) = 0, False, True)
                .Top = SatirB(174)
                .Left = SatirB(175)
                .Font = New System.Drawing.Font(SatirB(169), Convert.ToSingle(CDec(SatirB(170))), CType(SatirB(172), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(173))
            End With
            ' _FatLbl_22 starts at 176, so its font name is field 177 and its colour is field 181.
            With _FatLbl_22
                .Visible = IIf(SatirB(176) = 0, False, True)
                .Top = SatirB(182)
                .Left = SatirB(183)
                .Font = New System.Drawing.Font(SatirB(177), Convert.ToSingle(CDec(SatirB(178))), CType(SatirB(180), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(181))
            End With
            With _FatLbl_23
                .Visible = IIf(SatirB(184) = 0, False, True)
                .Top = SatirB(190)
                .Left = SatirB(191)
                .Font = New System.Drawing.Font(SatirB(185), Convert.ToSingle(CDec(SatirB(186))), CType(SatirB(188), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(189))
            End With
            With _FatLbl_24
                .Visible = IIf(SatirB(192) = 0, False, True)
                .Top = SatirB(198)
                .Left = SatirB(199)
                .Font = New System.Drawing.Font(SatirB(193), Convert.ToSingle(CDec(SatirB(194))), CType(SatirB(196), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(197))
            End With
            With _FatLbl_25
                .Visible = IIf(SatirB(200) = 0, False, True)
                .Top = SatirB(206)
                .Left = SatirB(207)
                .Font = New System.Drawing.Font(SatirB(201), Convert.ToSingle(CDec(SatirB(202))), CType(SatirB(204), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(205))
            End With
            ' _FatLbl_26 starts at 208: flag 208 through Left 215.
            With _FatLbl_26
                .Visible = IIf(SatirB(208) = 0, False, True)
                .Top = SatirB(214)
                .Left = SatirB(215)
                .Font = New System.Drawing.Font(SatirB(209), Convert.ToSingle(CDec(SatirB(210))), CType(SatirB(212), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(213))
            End With
            With _FatLbl_27
                .Visible = IIf(SatirB(216) = 0, False, True)
                .Top = SatirB(222)
                .Left = SatirB(223)
                .Font = New System.Drawing.Font(SatirB(217), Convert.ToSingle(CDec(SatirB(218))), CType(SatirB(220), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(221))
            End With
            With _FatLbl_28
                .Visible = IIf(SatirB(224) = 0, False, True)
                .Top = SatirB(230)
                .Left = SatirB(231)
                .Font = New System.Drawing.Font(SatirB(225), Convert.ToSingle(CDec(SatirB(226))), CType(SatirB(228), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(229))
            End With
            With _FatLbl_29
                .Visible = IIf(SatirB(232) = 0, False, True)
                .Top = SatirB(238)
                .Left = SatirB(239)
                .Font = New System.Drawing.Font(SatirB(233), Convert.ToSingle(CDec(SatirB(234))), CType(SatirB(236), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(237))
            End With
            With _FatLbl_30
                .Visible = IIf(SatirB(240) = 0, False, True)
                .Top = SatirB(246)
                .Left = SatirB(247)
                .Font = New System.Drawing.Font(SatirB(241), Convert.ToSingle(CDec(SatirB(242))), CType(SatirB(244), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(245))
            End With
            ' _FatLbl_31 starts at 248 and ends at 255.
            With _FatLbl_31
                .Visible = IIf(SatirB(248) = 0, False, True)
                .Top = SatirB(254)
                .Left = SatirB(255)
                .Font = New System.Drawing.Font(SatirB(249), Convert.ToSingle(CDec(SatirB(250))), CType(SatirB(252), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(253))
            End With
            With _FatLbl_32
                .Visible = IIf(SatirB(256) = 0, False, True)
                .Top = SatirB(262)
                .Left = SatirB(263)
                .Font = New System.Drawing.Font(SatirB(257), Convert.ToSingle(CDec(SatirB(258))), CType(SatirB(260), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(261))
            End With
            With _FatLbl_33
                .Visible = IIf(SatirB(264) = 0, False, True)
                .Top = SatirB(270)
                .Left = SatirB(271)
                .Font = New System.Drawing.Font(SatirB(265), Convert.ToSingle(CDec(SatirB(266))), CType(SatirB(268), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(269))
            End With
            With _FatLbl_34
                .Visible = IIf(SatirB(272) = 0, False, True)
                .Top = SatirB(278)
                .Left = SatirB(279)
                .Font = New System.Drawing.Font(SatirB(273), Convert.ToSingle(CDec(SatirB(274))), CType(SatirB(276), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(277))
            End With
            ' _FatLbl_35 starts at 280; its style is field 284 and its colour is field 285.
            With _FatLbl_35
                .Visible = IIf(SatirB(280) = 0, False, True)
                .Top = SatirB(286)
                .Left = SatirB(287)
                .Font = New System.Drawing.Font(SatirB(281), Convert.ToSingle(CDec(SatirB(282))), CType(SatirB(284), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(285))
            End With
            With _FatLbl_36
                .Visible = IIf(SatirB(288) = 0, False, True)
                .Top = SatirB(294)
                .Left = SatirB(295)
                .Font = New System.Drawing.Font(SatirB(289), Convert.ToSingle(CDec(SatirB(290))), CType(SatirB(292), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(293))
            End With
            With _FatLbl_37
                .Visible = IIf(SatirB(296) = 0, False, True)
                .Top = SatirB(302)
                .Left = SatirB(303)
                .Font = New System.Drawing.Font(SatirB(297), Convert.ToSingle(CDec(SatirB(298))), CType(SatirB(300), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(301))
            End With
            With _FatLbl_38
                .Visible = IIf(SatirB(304) = 0, False, True)
                .Top = SatirB(310)
                .Left = SatirB(311)
                .Font = New System.Drawing.Font(SatirB(305), Convert.ToSingle(CDec(SatirB(306))), CType(SatirB(308), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(309))
            End With
            With _FatLbl_39
                .Visible = IIf(SatirB(312) = 0, False, True)
                .Top = SatirB(318)
                .Left = SatirB(319)
                .Font = New System.Drawing.Font(SatirB(313), Convert.ToSingle(CDec(SatirB(314))), CType(SatirB(316), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(317))
            End With
            ' _FatLbl_40 starts at 320, so its Top and Left come from fields 326 and 327.
            With _FatLbl_40
                .Visible = IIf(SatirB(320) = 0, False, True)
                .Top = SatirB(326)
                .Left = SatirB(327)
                .Font = New System.Drawing.Font(SatirB(321), Convert.ToSingle(CDec(SatirB(322))), CType(SatirB(324), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(325))
            End With
            With _FatLbl_41
                .Visible = IIf(SatirB(328) = 0, False, True)
                .Top = SatirB(334)
                .Left = SatirB(335)
                .Font = New System.Drawing.Font(SatirB(329), Convert.ToSingle(CDec(SatirB(330))), CType(SatirB(332), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(333))
            End With
            With _FatLbl_42
                .Visible = IIf(SatirB(336) = 0, False, True)
                .Top = SatirB(342)
                .Left = SatirB(343)
                .Font = New System.Drawing.Font(SatirB(337), Convert.ToSingle(CDec(SatirB(338))), CType(SatirB(340), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(341))
            End With
            With _FatLbl_43
                .Visible = IIf(SatirB(344) = 0, False, True)
                .Top = SatirB(350)
                .Left = SatirB(351)
                .Font = New System.Drawing.Font(SatirB(345), Convert.ToSingle(CDec(SatirB(346))), CType(SatirB(348), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(349))
            End With
            With _FatLbl_44
                .Visible = IIf(SatirB(352) = 0, False, True)
                .Top = SatirB(358)
                .Left = SatirB(359)
                .Font = New System.Drawing.Font(SatirB(353), Convert.ToSingle(CDec(SatirB(354))), CType(SatirB(356), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(357))
            End With
            ' _FatLbl_45 starts at 360: flag 360, font 361, size 362, style 364, colour 365, Top
            ' 366, Left 367.
            With _FatLbl_45
                .Visible = IIf(SatirB(360) = 0, False, True)
                .Top = SatirB(366)
                .Left = SatirB(367)
                .Font = New System.Drawing.Font(SatirB(361), Convert.ToSingle(CDec(SatirB(362))), CType(SatirB(364), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(365))
            End With
            With _FatLbl_46
                .Visible = IIf(SatirB(368) = 0, False, True)
                .Top = SatirB(374)
                .Left = SatirB(375)
                .Font = New System.Drawing.Font(SatirB(369), Convert.ToSingle(CDec(SatirB(370))), CType(SatirB(372), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(373))
            End With
            ' _FatLbl_47 starts at 376 and is the first of the higher-numbered labels wired to
            ' TumAlanlarClick above, so it both takes its layout from the file and responds to
            ' mouse presses.
            With _FatLbl_47
                .Visible = IIf(SatirB(376) = 0, False, True)
                .Top = SatirB(382)
                .Left = SatirB(383)
                .Font = New System.Drawing.Font(SatirB(377), Convert.ToSingle(CDec(SatirB(378))), CType(SatirB(380), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(381))
            End With
            With _FatLbl_48
                .Visible = IIf(SatirB(384) = 0, False, True)
                .Top = SatirB(390)
                .Left = SatirB(391)
                .Font = New System.Drawing.Font(SatirB(385), Convert.ToSingle(CDec(SatirB(386))), CType(SatirB(388), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(389))
            End With
            With _FatLbl_49
                .Visible = IIf(SatirB(392) = 0, False, True)
                .Top = SatirB(398)
                .Left = SatirB(399)
                .Font = New System.Drawing.Font(SatirB(393), Convert.ToSingle(CDec(SatirB(394))), CType(SatirB(396), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(397))
            End With
            With _FatLbl_50
                .Visible = IIf(SatirB(400) = 0, False, True)
                .Top = SatirB(406)
                .Left = SatirB(407)
                .Font = New System.Drawing.Font(SatirB(401), Convert.ToSingle(CDec(SatirB(402))), CType(SatirB(404), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(405))
            End With
            With _FatLbl_51
                .Visible = IIf(SatirB(408) = 0, False, True)
                .Top = SatirB(414)
                .Left = SatirB(415)
                .Font = New System.Drawing.Font(SatirB(409), Convert.ToSingle(CDec(SatirB(410))), CType(SatirB(412), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(413))
            End With
            ' _FatLbl_52 starts at 416; its block ends at Left 423.
            With _FatLbl_52
                .Visible = IIf(SatirB(416) = 0, False, True)
                .Top = SatirB(422)
                .Left = SatirB(423)
                .Font = New System.Drawing.Font(SatirB(417), Convert.ToSingle(CDec(SatirB(418))), CType(SatirB(420), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(421))
            End With
            With _FatLbl_53
                .Visible = IIf(SatirB(424) = 0, False, True)
                .Top = SatirB(430)
                .Left = SatirB(431)
                .Font = New System.Drawing.Font(SatirB(425), Convert.ToSingle(CDec(SatirB(426))), CType(SatirB(428), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(429))
            End With
            With _FatLbl_54
                .Visible = IIf(SatirB(432) = 0, False, True)
                .Top = SatirB(438)
                .Left = SatirB(439)
                .Font = New System.Drawing.Font(SatirB(433), Convert.ToSingle(CDec(SatirB(434))), CType(SatirB(436), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(437))
            End With
            With _FatLbl_55
                .Visible = IIf(SatirB(440) = 0, False, True)
                .Top = SatirB(446)
                .Left = SatirB(447)
                .Font = New System.Drawing.Font(SatirB(441), Convert.ToSingle(CDec(SatirB(442))), CType(SatirB(444), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(445))
            End With
            ' _FatLbl_56 starts at 448. Like labels 57 to 63, it gets only style and position
            ' here; its text is set in the branch at the end.
            With _FatLbl_56
                .Visible = IIf(SatirB(448) = 0, False, True)
                .Top = SatirB(454)
                .Left = SatirB(455)
                .Font = New System.Drawing.Font(SatirB(449), Convert.ToSingle(CDec(SatirB(450))), CType(SatirB(452), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(453))
            End With
            With _FatLbl_57
                .Visible = IIf(SatirB(456) = 0, False, True)
                .Top = SatirB(462)
                .Left = SatirB(463)
                .Font = New System.Drawing.Font(SatirB(457), Convert.ToSingle(CDec(SatirB(458))), CType(SatirB(460), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(461))
            End With
            With _FatLbl_58
                .Visible = IIf(SatirB(464) = 0, False, True)
                .Top = SatirB(470)
                .Left = SatirB(471)
                .Font = New System.Drawing.Font(SatirB(465), Convert.ToSingle(CDec(SatirB(466))), CType(SatirB(468), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(469))
            End With
            With _FatLbl_59
                .Visible = IIf(SatirB(472) = 0, False, True)
                .Top = SatirB(478)
                .Left = SatirB(479)
                .Font = New System.Drawing.Font(SatirB(473), Convert.ToSingle(CDec(SatirB(474))), CType(SatirB(476), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(477))
            End With
            ' _FatLbl_60 starts at 480, so its flag is field 480 and its Left is field 487.
            With _FatLbl_60
                .Visible = IIf(SatirB(480) = 0, False, True)
                .Top = SatirB(486)
                .Left = SatirB(487)
                .Font = New System.Drawing.Font(SatirB(481), Convert.ToSingle(CDec(SatirB(482))), CType(SatirB(484), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(485))
            End With
            With _FatLbl_61
                .Visible = IIf(SatirB(488) = 0, False, True)
                .Top = SatirB(494)
                .Left = SatirB(495)
                .Font = New System.Drawing.Font(SatirB(489), Convert.ToSingle(CDec(SatirB(490))), CType(SatirB(492), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(493))
            End With
            With _FatLbl_62
                .Visible = IIf(SatirB(496) = 0, False, True)
                .Top = SatirB(502)
                .Left = SatirB(503)
                .Font = New System.Drawing.Font(SatirB(497), Convert.ToSingle(CDec(SatirB(498))), CType(SatirB(500), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(501))
            End With
            ' The _FatLbl_63 block ends at index 511, the last field that both line formats share.
            ' Everything after it depends on how many fields the line has.
            With _FatLbl_63
                .Visible = IIf(SatirB(504) = 0, False, True)
                .Top = SatirB(510)
                .Left = SatirB(511)
                .Font = New System.Drawing.Font(SatirB(505), Convert.ToSingle(CDec(SatirB(506))), CType(SatirB(508), System.Drawing.FontStyle))
                .ForeColor = System.Drawing.Color.FromArgb(SatirB(509))
            End With
            ' Two line formats are accepted, and only the field count tells them apart. Exactly
            ' 537 fields (upper bound 536) means blocks for labels 64 and 65 at 512 to 527,
            ' followed by nine texts. Any other count is read as the shorter format, where the
            ' texts start at 512 right after label 63. That format needs at least 520 fields, or
            ' the read of index 519 throws.
            If SatirB.GetUpperBound(0) = 536 Then
                ' _FatLbl_64 starts at 512 (8 × 64): flag 512, font 513, size 514, style 516,
                ' colour 517, Top 518, Left 519. These are the same indices the shorter format
                ' uses for texts.
                With _FatLbl_64
                    .Visible = IIf(SatirB(512) = 0, False, True)
                    .Top = SatirB(518)
                    .Left = SatirB(519)
                    .Font = New System.Drawing.Font(SatirB(513), Convert.ToSingle(CDec(SatirB(514))), CType(SatirB(516), System.Drawing.FontStyle))
                    .ForeColor = System.Drawing.Color.FromArgb(SatirB(517))
                End With
                ' _FatLbl_65 uses fields 520 to 527. It gets visibility, style and position from
                ' the file but no text in either branch.
                With _FatLbl_65
                    .Visible = IIf(SatirB(520) = 0, False, True)
                    .Top = SatirB(526)
                    .Left = SatirB(527)
                    .Font = New System.Drawing.Font(SatirB(521), Convert.ToSingle(CDec(SatirB(522))), CType(SatirB(524), System.Drawing.FontStyle))
                    .ForeColor = System.Drawing.Color.FromArgb(SatirB(525))
                End With
                ' Texts for labels 56 to 64 follow the last style block, one field per label in
                ' order. Label n reads field 472 + n, so label 56 reads 528 and label 64 reads
                ' 536.
                _FatLbl_56.Text = SatirB(528)
                _FatLbl_57.Text = SatirB(529)
                _FatLbl_58.Text = SatirB(530)
                _FatLbl_59.Text = SatirB(531)
                _FatLbl_60.Text = SatirB(532)
                _FatLbl_61.Text = SatirB(533)
                _FatLbl_62.Text = SatirB(534)
                _FatLbl_63.Text = SatirB(535)
                _FatLbl_64.Text = SatirB(536)
            Else
                ' In the shorter format only labels 56 to 63 get text, label n from field 456 + n:
                ' 56 reads 512 and 63 reads 519. Labels 64 and 65 keep their designer font,
                ' position, visibility and text.
                _FatLbl_56.Text = SatirB(512)
                _FatLbl_57.Text = SatirB(513)
                _FatLbl_58.Text = SatirB(514)
                _FatLbl_59.Text = SatirB(515)
                _FatLbl_60.Text = SatirB(516)
                _FatLbl_61.Text = SatirB(517)
                _FatLbl_62.Text = SatirB(518)
                ' In both branches the text is assigned exactly as read, with no conversion. A
                ' text field can therefore hold any characters except ¦, which would split it and
                ' shift every field after it.
                _FatLbl_63.Text = SatirB(519)

            End If
        End If
    End Sub

End Class
