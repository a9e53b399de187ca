' Context-menu handlers that lay out the label controls _FatLbl_00 to _FatLbl_65 and show or hide
' them. Two layout handlers place the labels at fixed pixel coordinates, one in an A4 arrangement
' and one in a tighter A5 arrangement. Both also set every label's Visible flag, so choosing
' either one overrides any earlier show or hide choice. Most other handlers come in Ck and Ek
' pairs: Ck sets Visible to False, and Ek sets it to True (or, for the item grid, copies it),
' leaving Left and Top as the last layout handler set them. One more handler replaces the text of
' the control selected by F1GLblIdx with text typed into an input box, and all state lives in the
' labels' own properties.
Option Strict Off
Option Explicit On
Partial Public Class FatForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets the A4 layout by making every label from 00 to 65 visible and moving it, so any label
    ''' hidden earlier through a Ck item comes back. The item grid uses labels 07 to 46 as ten rows
    ''' of four, with columns at Left 8, 64, 198 and 281. Row n (1 to 10) holds labels 07+4(n-1) to
    ''' 10+4(n-1) at Top 146+20(n-1), so row 10 gives labels 43 to 46 at Top 326.
    ''' </summary>
    Private Sub FtMnuA4Def_Click(sender As Object, e As EventArgs) Handles FtMnuA4Def.Click

        _FatLbl_00.Visible = True   ' --- Seri No
        _FatLbl_00.Left = 288
        _FatLbl_00.Top = 7

        ' Labels 01 and 02 share a line, with 01 in the left margin and 02 from Left 57; 03 and 04
        ' stack under 02 at the same Left, 22 pixels apart.
        _FatLbl_01.Visible = True
        _FatLbl_01.Left = 8
        _FatLbl_01.Top = 45

        _FatLbl_02.Visible = True
        _FatLbl_02.Left = 57
        _FatLbl_02.Top = 46

        _FatLbl_03.Visible = True
        _FatLbl_03.Left = 57
        _FatLbl_03.Top = 68

        _FatLbl_04.Visible = True
        _FatLbl_04.Left = 57
        _FatLbl_04.Top = 90

        ' Labels 05 and 06 share one line at Top 115, just above the item grid that starts at 146.
        _FatLbl_05.Visible = True   ' --- GnlT1
        _FatLbl_05.Left = 8
        _FatLbl_05.Top = 115

        _FatLbl_06.Visible = True   ' --- GnlT2
        _FatLbl_06.Left = 273
        _FatLbl_06.Top = 115

        _FatLbl_07.Visible = True   ' --- 01
        _FatLbl_07.Left = 8
        _FatLbl_07.Top = 146

        _FatLbl_08.Visible = True
        _FatLbl_08.Left = 64
        _FatLbl_08.Top = 146

        _FatLbl_09.Visible = True
        _FatLbl_09.Left = 198
        _FatLbl_09.Top = 146

        _FatLbl_10.Visible = True
        _FatLbl_10.Left = 281
        _FatLbl_10.Top = 146

        _FatLbl_11.Visible = True
        _FatLbl_11.Left = 8
        _FatLbl_11.Top = 166

        _FatLbl_12.Visible = True
        _FatLbl_12.Left = 64
        _FatLbl_12.Top = 166

        _FatLbl_13.Visible = True
        _FatLbl_13.Left = 198
        _FatLbl_13.Top = 166

        _FatLbl_14.Visible = True
        _FatLbl_14.Left = 281
        _FatLbl_14.Top = 166

        _FatLbl_15.Visible = True
        _FatLbl_15.Left = 8
        _FatLbl_15.Top = 186

        _FatLbl_16.Visible = True
        _FatLbl_16.Left = 64
        _FatLbl_16.Top = 186

        _FatLbl_17.Visible = True
        _FatLbl_17.Left = 198
        _FatLbl_17.Top = 186

        _FatLbl_18.Visible = True
        _FatLbl_18.Left = 281
        _FatLbl_18.Top = 186

        _FatLbl_19.Visible = True
        _FatLbl_19.Left = 8
        _FatLbl_19.Top = 206

        _FatLbl_20.Visible = True
        _FatLbl_20.Left = 64
        _FatLbl_20.Top = 206

        _FatLbl_21.Visible = True
        _FatLbl_21.Left = 198
        _FatLbl_21.Top = 206

        _FatLbl_22.Visible = True
        _FatLbl_22.Left = 281
        _FatLbl_22.Top = 206

        _FatLbl_23.Visible = True
        _FatLbl_23.Left = 8
        _FatLbl_23.Top = 226

        _FatLbl_24.Visible = True
        _FatLbl_24.Left = 64
        _FatLbl_24.Top = 226

        _FatLbl_25.Visible = True
        _FatLbl_25.Left = 198
        _FatLbl_25.Top = 226

        _FatLbl_26.Visible = True
        _FatLbl_26.Left = 281
        _FatLbl_26.Top = 226

        _FatLbl_27.Visible = True
        _FatLbl_27.Left = 8
        _FatLbl_27.Top = 246

        _FatLbl_28.Visible = True
        _FatLbl_28.Left = 64
        _FatLbl_28.Top = 246

        _FatLbl_29.Visible = True
        _FatLbl_29.Left = 198
        _FatLbl_29.Top = 246

        _FatLbl_30.Visible = True
        _FatLbl_30.Left = 281
        _FatLbl_30.Top = 246

        _FatLbl_31.Visible = True
        _FatLbl_31.Left = 8
        _FatLbl_31.Top = 266

        _FatLbl_32.Visible = True
        _FatLbl_32.Left = 64
        _FatLbl_32.Top = 266

        _FatLbl_33.Visible = True
        _FatLbl_33.Left = 198
        _FatLbl_33.Top = 266

        _FatLbl_34.Visible = True
        _FatLbl_34.Left = 281
        _FatLbl_34.Top = 266

        _FatLbl_35.Visible = True
        _FatLbl_35.Left = 8
        _FatLbl_35.Top = 286

        _FatLbl_36.Visible = True
        _FatLbl_36.Left = 64
        _FatLbl_36.Top = 286

        _FatLbl_37.Visible = True
        _FatLbl_37.Left = 198
        _FatLbl_37.Top = 286

        _FatLbl_38.Visible = True
        _FatLbl_38.Left = 281
        _FatLbl_38.Top = 286

        _FatLbl_39.Visible = True
        _FatLbl_39.Left = 8
        _FatLbl_39.Top = 306

        _FatLbl_40.Visible = True
        _FatLbl_40.Left = 64
        _FatLbl_40.Top = 306

        _FatLbl_41.Visible = True
        _FatLbl_41.Left = 198
        _FatLbl_41.Top = 306

        _FatLbl_42.Visible = True
        _FatLbl_42.Left = 281
        _FatLbl_42.Top = 306

        _FatLbl_43.Visible = True
        _FatLbl_43.Left = 8
        _FatLbl_43.Top = 326

        _FatLbl_44.Visible = True
        _FatLbl_44.Left = 64
        _FatLbl_44.Top = 326

        _FatLbl_45.Visible = True
        _FatLbl_45.Left = 198
        _FatLbl_45.Top = 326

        _FatLbl_46.Visible = True
        _FatLbl_46.Left = 281
        _FatLbl_46.Top = 326

        ' Label 47 sits alone in the rightmost column at 351, 25 pixels below the last grid row.
        _FatLbl_47.Visible = True
        _FatLbl_47.Left = 281
        _FatLbl_47.Top = 351

        ' From here a right-hand block pairs labels at Left 226 with labels at Left 281, one pair
        ' per 22-pixel row: 48/49 at 395, 50/51 at 417 and 52/53 at 439, with 54 alone at 461.
        _FatLbl_48.Visible = True
        _FatLbl_48.Left = 226
        _FatLbl_48.Top = 395

        _FatLbl_49.Visible = True
        _FatLbl_49.Left = 281
        _FatLbl_49.Top = 395

        _FatLbl_50.Visible = True
        _FatLbl_50.Left = 226
        _FatLbl_50.Top = 417

        _FatLbl_51.Visible = True
        _FatLbl_51.Left = 281
        _FatLbl_51.Top = 417

        _FatLbl_52.Visible = True
        _FatLbl_52.Left = 226
        _FatLbl_52.Top = 439

        _FatLbl_53.Visible = True
        _FatLbl_53.Left = 281
        _FatLbl_53.Top = 439

        ' --- Genel Toplam
        _FatLbl_54.Visible = True
        _FatLbl_54.Left = 281
        _FatLbl_54.Top = 461

        ' Label 55 goes in the left margin at Top 483, close to the 62/63 row at 486.
        _FatLbl_55.Visible = True
        _FatLbl_55.Left = 8 'EkTop
        _FatLbl_55.Top = 483

        ' Labels 56 and 57 take the left margin at 395 and 417, the same rows as 48/49 and 50/51
        ' on the right; the DpNt menu items toggle them.
        _FatLbl_56.Visible = True
        _FatLbl_56.Left = 8 'YazıCi
        _FatLbl_56.Top = 395

        _FatLbl_57.Visible = True
        _FatLbl_57.Left = 8 'YazıCii
        _FatLbl_57.Top = 417

        _FatLbl_58.Visible = True
        _FatLbl_58.Left = 8 'YazıEki
        _FatLbl_58.Top = 442

        _FatLbl_59.Visible = True
        _FatLbl_59.Left = 118
        _FatLbl_59.Top = 442

        _FatLbl_60.Visible = True
        _FatLbl_60.Left = 8 'YazıEki
        _FatLbl_60.Top = 464

        _FatLbl_61.Visible = True
        _FatLbl_61.Left = 118
        _FatLbl_61.Top = 464

        _FatLbl_62.Visible = True
        _FatLbl_62.Left = 8 'YazıEki
        _FatLbl_62.Top = 486

        _FatLbl_63.Visible = True
        _FatLbl_63.Left = 118
        _FatLbl_63.Top = 486

        ' Labels 64 and 65 are set last but sit highest in the right block, at 373, above the
        ' 48/49 pair; only 64 is toggled by the KvYz items.
        _FatLbl_64.Visible = True
        _FatLbl_64.Left = 226
        _FatLbl_64.Top = 373

        _FatLbl_65.Visible = True
        _FatLbl_65.Left = 281
        _FatLbl_65.Top = 373

    End Sub

    ''' <summary>
    ''' Compact A5 layout for the same labels. Like the A4 handler, it writes Visible, Left and Top
    ''' for every label from 00 to 65, but it moves everything up and hides 48 to 51 and 58 to 63.
    ''' Choosing it after some Ek items were used hides those labels again.
    ''' </summary>
    Private Sub FtMnuA5Def_Click(sender As Object, e As EventArgs) Handles FtMnuA5Def.Click

        _FatLbl_00.Visible = True   ' --- Seri No
        _FatLbl_00.Left = 288
        _FatLbl_00.Top = 7

        ' On A5, label 01 moves to the very top at Top 5 instead of sitting below the 00 line,
        ' with 02 beside it from Left 57.
        _FatLbl_01.Visible = True   ' --- Alıcı
        _FatLbl_01.Left = 8
        _FatLbl_01.Top = 5

        _FatLbl_02.Visible = True
        _FatLbl_02.Left = 57
        _FatLbl_02.Top = 6

        ' Unlike A4, label 03 drops to the left margin and shares a line with 04 at Left 191,
        ' saving one row.
        _FatLbl_03.Visible = True   ' --- Adres
        _FatLbl_03.Left = 8
        _FatLbl_03.Top = 30

        _FatLbl_04.Visible = True
        _FatLbl_04.Left = 191
        _FatLbl_04.Top = 29

        _FatLbl_05.Visible = True   ' --- GnlT1
        _FatLbl_05.Left = 8
        _FatLbl_05.Top = 51

        _FatLbl_06.Visible = True   ' --- GnlT2
        _FatLbl_06.Left = 273
        _FatLbl_06.Top = 51

        ' The grid keeps the A4 columns and label order, but its rows advance by only 6 or 7
        ' pixels. Rows 1 to 10 sit at 77, 84, 90, 97, 104, 110, 117, 124, 130 and 137, against the
        ' 20-pixel step on A4.
        _FatLbl_07.Visible = True   ' --- 01
        _FatLbl_07.Left = 8
        _FatLbl_07.Top = 77

        _FatLbl_08.Visible = True
        _FatLbl_08.Left = 64
        _FatLbl_08.Top = 77

        _FatLbl_09.Visible = True
        _FatLbl_09.Left = 198
        _FatLbl_09.Top = 77

        _FatLbl_10.Visible = True
        _FatLbl_10.Left = 281
        _FatLbl_10.Top = 77

        _FatLbl_11.Visible = True
        _FatLbl_11.Left = 8
        _FatLbl_11.Top = 84

        _FatLbl_12.Visible = True
        _FatLbl_12.Left = 64
        _FatLbl_12.Top = 84

        _FatLbl_13.Visible = True
        _FatLbl_13.Left = 198
        _FatLbl_13.Top = 84

        _FatLbl_14.Visible = True
        _FatLbl_14.Left = 281
        _FatLbl_14.Top = 84

        _FatLbl_15.Visible = True
        _FatLbl_15.Left = 8
        _FatLbl_15.Top = 90

        _FatLbl_16.Visible = True
        _FatLbl_16.Left = 64
        _FatLbl_16.Top = 90

        _FatLbl_17.Visible = True
        _FatLbl_17.Left = 198
        _FatLbl_17.Top = 90

        _FatLbl_18.Visible = True
        _FatLbl_18.Left = 281
        _FatLbl_18.Top = 90

        _FatLbl_19.Visible = True
        _FatLbl_19.Left = 8
        _FatLbl_19.Top = 97

        _FatLbl_20.Visible = True
        _FatLbl_20.Left = 64
        _FatLbl_20.Top = 97

        _FatLbl_21.Visible = True
        _FatLbl_21.Left = 198
        _FatLbl_21.Top = 97

        _FatLbl_22.Visible = True
        _FatLbl_22.Left = 281
        _FatLbl_22.Top = 97

        _FatLbl_23.Visible = True
        _FatLbl_23.Left = 8
        _FatLbl_23.Top = 104

        _FatLbl_24.Visible = True
        _FatLbl_24.Left = 64
        _FatLbl_24.Top = 104

        _FatLbl_25.Visible = True
        _FatLbl_25.Left = 198
        _FatLbl_25.Top = 104

        _FatLbl_26.Visible = True
        _FatLbl_26.Left = 281
        _FatLbl_26.Top = 104

        _FatLbl_27.Visible = True
        _FatLbl_27.Left = 8
        _FatLbl_27.Top = 110

        _FatLbl_28.Visible = True
        _FatLbl_28.Left = 64
        _FatLbl_28.Top = 110

        _FatLbl_29.Visible = True
        _FatLbl_29.Left = 198
        _FatLbl_29.Top = 110

        _FatLbl_30.Visible = True
        _FatLbl_30.Left = 281
        _FatLbl_30.Top = 110

        _FatLbl_31.Visible = True
        _FatLbl_31.Left = 8
        _FatLbl_31.Top = 117

        _FatLbl_32.Visible = True
        _FatLbl_32.Left = 64
        _FatLbl_32.Top = 117

        _FatLbl_33.Visible = True
        _FatLbl_33.Left = 198
        _FatLbl_33.Top = 117

        _FatLbl_34.Visible = True
        _FatLbl_34.Left = 281
        _FatLbl_34.Top = 117

        _FatLbl_35.Visible = True
        _FatLbl_35.Left = 8
        _FatLbl_35.Top = 124

        _FatLbl_36.Visible = True
        _FatLbl_36.Left = 64
        _FatLbl_36.Top = 124

        _FatLbl_37.Visible = True
        _FatLbl_37.Left = 198
        _FatLbl_37.Top = 124

        _FatLbl_38.Visible = True
        _FatLbl_38.Left = 281
        _FatLbl_38.Top = 124

        _FatLbl_39.Visible = True
        _FatLbl_39.Left = 8
        _FatLbl_39.Top = 130

        _FatLbl_40.Visible = True
        _FatLbl_40.Left = 64
        _FatLbl_40.Top = 130

        _FatLbl_41.Visible = True
        _FatLbl_41.Left = 198
        _FatLbl_41.Top = 130

        _FatLbl_42.Visible = True
        _FatLbl_42.Left = 281
        _FatLbl_42.Top = 130

        _FatLbl_43.Visible = True
        _FatLbl_43.Left = 8
        _FatLbl_43.Top = 137

        _FatLbl_44.Visible = True
        _FatLbl_44.Left = 64
        _FatLbl_44.Top = 137

        _FatLbl_45.Visible = True
        _FatLbl_45.Left = 198
        _FatLbl_45.Top = 137

        _FatLbl_46.Visible = True
        _FatLbl_46.Left = 281
        _FatLbl_46.Top = 137

        ' Label 47 stays in the same column as on A4, at 156, 19 pixels under the last grid row at
        ' 137.
        _FatLbl_47.Visible = True
        _FatLbl_47.Left = 281
        _FatLbl_47.Top = 156

        ' On A5, labels 48 to 51 and 58 to 63 start hidden but still get a position. If an Ek
        ' handler shows one later, it appears at the Top set here: 58 to 63 in three rows under
        ' the footnotes, inside the A5 page.
        _FatLbl_48.Visible = False
        _FatLbl_48.Left = 226
        _FatLbl_48.Top = 159

        _FatLbl_49.Visible = False
        _FatLbl_49.Left = 281
        _FatLbl_49.Top = 159

        _FatLbl_50.Visible = False
        _FatLbl_50.Left = 226
        _FatLbl_50.Top = 181

        _FatLbl_51.Visible = False
        _FatLbl_51.Left = 281
        _FatLbl_51.Top = 181

        ' The 52/53 pair stays visible at 200, between the 64/65 pair at 178 and label 54 at 222.
        _FatLbl_52.Visible = True
        _FatLbl_52.Left = 226
        _FatLbl_52.Top = 200

        _FatLbl_53.Visible = True
        _FatLbl_53.Left = 281
        _FatLbl_53.Top = 200

        ' --- Genel Toplam
        _FatLbl_54.Visible = True
        _FatLbl_54.Left = 281
        _FatLbl_54.Top = 222

        ' Label 55 drops to 266, below the hidden 62/63 row at 244, so it keeps its place when
        ' those labels are shown.
        _FatLbl_55.Visible = True
        _FatLbl_55.Left = 8 'EkTop
        _FatLbl_55.Top = 266

        ' Labels 56 and 57 sit at 156 and 178, roughly level with the 48 and 50 rows on the right,
        ' as they are on A4.
        _FatLbl_56.Visible = True
        _FatLbl_56.Left = 8 'YazıCi
        _FatLbl_56.Top = 156

        _FatLbl_57.Visible = True
        _FatLbl_57.Left = 8 'YazıCii
        _FatLbl_57.Top = 178

        _FatLbl_58.Visible = False
        _FatLbl_58.Left = 8 'YazıEki
        _FatLbl_58.Top = 200

        _FatLbl_59.Visible = False
        _FatLbl_59.Left = 118
        _FatLbl_59.Top = 200

        _FatLbl_60.Visible = False
        _FatLbl_60.Left = 8 'YazıEki
        _FatLbl_60.Top = 222

        _FatLbl_61.Visible = False
        _FatLbl_61.Left = 118
        _FatLbl_61.Top = 222

        _FatLbl_62.Visible = False
        _FatLbl_62.Left = 8 'YazıEki
        _FatLbl_62.Top = 244

        _FatLbl_63.Visible = False
        _FatLbl_63.Left = 118
        _FatLbl_63.Top = 244

        ' The accommodation tax comes under the total as on A4, the first VAT rate under it.
        _FatLbl_64.Visible = True
        _FatLbl_64.Left = 226
        _FatLbl_64.Top = 178

        _FatLbl_65.Visible = True
        _FatLbl_65.Left = 281
        _FatLbl_65.Top = 178

    End Sub

    ''' <summary>
    ''' Hides the first and third grid columns (Left 8 and 198) in all ten rows, which are the
    ''' odd-numbered labels 07 to 45; the second and fourth columns keep their state.
    ''' </summary>
    Private Sub FtItemCkAdBrFy_Click(sender As Object, e As EventArgs) Handles FtItemCkAdBrFy.Click

        _FatLbl_07.Visible = False
        _FatLbl_09.Visible = False
        _FatLbl_11.Visible = False
        _FatLbl_13.Visible = False
        _FatLbl_15.Visible = False
        _FatLbl_17.Visible = False
        _FatLbl_19.Visible = False
        _FatLbl_21.Visible = False
        _FatLbl_23.Visible = False
        _FatLbl_25.Visible = False
        _FatLbl_27.Visible = False
        _FatLbl_29.Visible = False
        _FatLbl_31.Visible = False
        _FatLbl_33.Visible = False
        _FatLbl_35.Visible = False
        _FatLbl_37.Visible = False
        _FatLbl_39.Visible = False
        _FatLbl_41.Visible = False
        _FatLbl_43.Visible = False
        _FatLbl_45.Visible = False

    End Sub

    Private Sub FtItemCkDpNtI_Click(sender As Object, e As EventArgs) Handles FtItemCkDpNtI.Click
        _FatLbl_56.Visible = False
    End Sub

    Private Sub FtItemCkDpNtII_Click(sender As Object, e As EventArgs) Handles FtItemCkDpNtII.Click
        _FatLbl_57.Visible = False
    End Sub

    ''' <summary>
    ''' KdvIki and KdvUc act on the Left 281 half of a right-block pair (labels 51 and 49). YzIki
    ''' and YzUc act on the Left 226 half of the same rows (labels 50 and 48), so clearing a whole
    ''' row takes both items.
    ''' </summary>
    Private Sub FtItemCkKdvIki_Click(sender As Object, e As EventArgs) Handles FtItemCkKdvIki.Click

        _FatLbl_51.Visible = False


    End Sub

    Private Sub FtItemCkKdvUc_Click(sender As Object, e As EventArgs) Handles FtItemCkKdvUc.Click

        _FatLbl_49.Visible = False

    End Sub

    ''' <summary>
    ''' Syn toggles only label 01; label 02 beside it keeps its state.
    ''' </summary>
    Private Sub FtItemCkSyn_Click(sender As Object, e As EventArgs) Handles FtItemCkSyn.Click
        _FatLbl_01.Visible = False
    End Sub

    ''' <summary>
    ''' YzBir hides 52; its partner 53 is changed by no handler in this file, so it keeps the state
    ''' the layout handler gave it.
    ''' </summary>
    Private Sub FtItemCkYzBir_Click(sender As Object, e As EventArgs) Handles FtItemCkYzBir.Click
        _FatLbl_52.Visible = False
    End Sub
    Private Sub FtItemCkYzIki_Click(sender As Object, e As EventArgs) Handles FtItemCkYzIki.Click
        _FatLbl_50.Visible = False
    End Sub
    Private Sub FtItemCkYzUc_Click(sender As Object, e As EventArgs) Handles FtItemCkYzUc.Click

        _FatLbl_48.Visible = False

    End Sub

    ''' <summary>
    ''' Restores the odd grid labels by copying each one's Visible from the label to its right in
    ''' the same row (07 from 08, 09 from 10, and so on) instead of forcing True. For example, if 24
    ''' is hidden and 26 is visible, then after this 23 stays hidden and 25 is shown.
    ''' </summary>
    Private Sub FtItemEkAdBrFy_Click(sender As Object, e As EventArgs) Handles FtItemEkAdBrFy.Click

        _FatLbl_07.Visible = _FatLbl_08.Visible
        _FatLbl_09.Visible = _FatLbl_10.Visible
        _FatLbl_11.Visible = _FatLbl_12.Visible
        _FatLbl_13.Visible = _FatLbl_14.Visible
        _FatLbl_15.Visible = _FatLbl_16.Visible
        _FatLbl_17.Visible = _FatLbl_18.Visible
        _FatLbl_19.Visible = _FatLbl_20.Visible
        _FatLbl_21.Visible = _FatLbl_22.Visible
        _FatLbl_23.Visible = _FatLbl_24.Visible
        _FatLbl_25.Visible = _FatLbl_26.Visible
        _FatLbl_27.Visible = _FatLbl_28.Visible
        _FatLbl_29.Visible = _FatLbl_30.Visible
        _FatLbl_31.Visible = _FatLbl_32.Visible
        _FatLbl_33.Visible = _FatLbl_34.Visible
        _FatLbl_35.Visible = _FatLbl_36.Visible
        _FatLbl_37.Visible = _FatLbl_38.Visible
        _FatLbl_39.Visible = _FatLbl_40.Visible
        _FatLbl_41.Visible = _FatLbl_42.Visible
        _FatLbl_43.Visible = _FatLbl_44.Visible
        _FatLbl_45.Visible = _FatLbl_46.Visible

    End Sub

    ''' <summary>
    ''' Ek handlers only set Visible, so a label reappears at the Left and Top the last layout
    ''' handler gave it; on A5, the labels hidden there were already placed for this.
    ''' </summary>
    Private Sub FtItemEkDpNtI_Click(sender As Object, e As EventArgs) Handles FtItemEkDpNtI.Click
        _FatLbl_56.Visible = True
    End Sub

    Private Sub FtItemEkDpNtII_Click(sender As Object, e As EventArgs) Handles FtItemEkDpNtII.Click
        _FatLbl_57.Visible = True
    End Sub


    Private Sub FtItemEkKdvIki_Click(sender As Object, e As EventArgs) Handles FtItemEkKdvIki.Click

        _FatLbl_51.Visible = True


    End Sub

    Private Sub FtItemEkKdvUc_Click(sender As Object, e As EventArgs) Handles FtItemEkKdvUc.Click

        _FatLbl_49.Visible = True

    End Sub

    Private Sub FtItemEkSyn_Click(sender As Object, e As EventArgs) Handles FtItemEkSyn.Click
        _FatLbl_01.Visible = True
    End Sub

    ''' <summary>
    ''' YzBir, YzIki and YzUc map to labels 52, 50 and 48, the Left 226 labels of the right block
    ''' going upward from its lowest pair on A4 (439, 417, 395).
    ''' </summary>
    Private Sub FtItemEkYzBir_Click(sender As Object, e As EventArgs) Handles FtItemEkYzBir.Click
        _FatLbl_52.Visible = True
    End Sub

    Private Sub FtItemEkYzIki_Click(sender As Object, e As EventArgs) Handles FtItemEkYzIki.Click
        _FatLbl_50.Visible = True
    End Sub

    Private Sub FtItemEkYzUc_Click(sender As Object, e As EventArgs) Handles FtItemEkYzUc.Click

        _FatLbl_48.Visible = True

    End Sub

    Public Sub FtItemEkTxtI_Click(eventSender As System.Object, eventArgs As System.EventArgs) Handles FtItemEkTxtI.Click
        _FatLbl_58.Visible = True
    End Sub

    Public Sub FtItemEkTxtII_Click(eventSender As System.Object, eventArgs As System.EventArgs) Handles FtItemEkTxtII.Click
        _FatLbl_59.Visible = True
    End Sub

    Public Sub FtItemEkTxtIII_Click(eventSender As System.Object, eventArgs As System.EventArgs) Handles FtItemEkTxtIII.Click
        _FatLbl_60.Visible = True
    End Sub

    Public Sub FtItemEkTxtIV_Click(eventSender As System.Object, eventArgs As System.EventArgs) Handles FtItemEkTxtIV.Click
        _FatLbl_61.Visible = True
    End Sub

    Public Sub FtItemEkTxtV_Click(eventSender As System.Object, eventArgs As System.EventArgs) Handles FtItemEkTxtV.Click
        _FatLbl_62.Visible = True
    End Sub

    Public Sub FtItemEkTxtVI_Click(eventSender As System.Object, eventArgs As System.EventArgs) Handles FtItemEkTxtVI.Click
        _FatLbl_63.Visible = True
    End Sub

    Public Sub FtItemCkTxtI_Click(eventSender As System.Object, eventArgs As System.EventArgs) Handles FtItemCkTxtI.Click
        _FatLbl_58.Visible = False
    End Sub

    Public Sub FtItemCkTxtII_Click(eventSender As System.Object, eventArgs As System.EventArgs) Handles FtItemCkTxtII.Click
        _FatLbl_59.Visible = False
    End Sub

    Public Sub FtItemCkTxtIII_Click(eventSender As System.Object, eventArgs As System.EventArgs) Handles FtItemCkTxtIII.Click
        _FatLbl_60.Visible = False
    End Sub

    Public Sub FtItemCkTxtIV_Click(eventSender As System.Object, eventArgs As System.EventArgs) Handles FtItemCkTxtIV.Click
        _FatLbl_61.Visible = False
    End Sub

    Public Sub FtItemCkTxtV_Click(eventSender As System.Object, eventArgs As System.EventArgs) Handles FtItemCkTxtV.Click
        _FatLbl_62.Visible = False
    End Sub

    Public Sub FtItemCkTxtVI_Click(eventSender As System.Object, eventArgs As System.EventArgs) Handles FtItemCkTxtVI.Click
        _FatLbl_63.Visible = False
    End Sub

    ''' <summary>
    ''' Replaces the text of the control at Controls(F1GLblIdx) with a string the user types.
    ''' F1GLblIdx is read both for the prompt and for the write, so it must select an existing entry
    ''' of the form's own Controls collection.
    ''' </summary>
    Private Sub FtCommYz_Click(sender As Object, e As EventArgs) Handles FtCommYz.Click
        Dim FMsg As String
        FMsg = InputBox("Lütfen (" + Controls(F1GLblIdx).Text + ") İle Değiştirmek İstediğiniz" + vbCrLf + "Yazıyı Giriniz ...", "Sabit Yazı Giriş")
        ' InputBox returns an empty string both when the user cancels and when nothing is entered,
        ' so either leaves the text unchanged; it also means this item cannot clear a label to
        ' empty.
        If FMsg <> "" Then Controls(F1GLblIdx).Text = FMsg
    End Sub

    ''' <summary>
    ''' KvYz toggles only 64; its partner 65 at the same Top is made visible by both layout handlers
    ''' and is not changed here.
    ''' </summary>
    Private Sub FtItemEkTxtKvYz_Click(sender As Object, e As EventArgs) Handles FtItemEkTxtKvYz.Click
        _FatLbl_64.Visible = True
    End Sub

    Private Sub FtItemCkTxtKvYz_Click(sender As Object, e As EventArgs) Handles FtItemCkTxtKvYz.Click
        _FatLbl_64.Visible = False
    End Sub


End Class
