' Prints the form's 66 labels (_FatLbl_00 to _FatLbl_65) onto a printed page, and lets the user
' change the font and colour of one control through a font dialog. The PrintPage handler reads
' each label's text, font family, point size, colour and position at print time, so any font or
' colour change made through the dialog beforehand appears in the next printout. Both handlers
' work on the same label properties and keep no other state between calls. The dialog handler does
' nothing to track which control F1GLblIdx points at; that is up to the code that sets it.
Imports System.Drawing.Printing

Partial Public Class FatForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws every label once per page in one pass. Nothing sets e.HasMorePages, so it keeps its
    ''' default of False and each print job ends after this single page. Each label's position on
    ''' the form is multiplied by 2 to get page coordinates. The text size does not follow that
    ''' factor: it is the label's own point size. So the layout spreads out on paper while the
    ''' lettering stays the size it has on screen. Adding or removing a label means adding or
    ''' removing its own line here, because the labels are listed by name rather than looped over.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Mono's printer page (an empty clip: it knows no size) counts in points, the layout in
        ' hundredths of an inch.
        If e.Graphics.VisibleClipBounds.IsEmpty Then e.Graphics.ScaleTransform(0.72, 0.72)
        ' Left-aligned form. The text's top-left corner goes to (Left*2, Top*2). The Font(name,
        ' size) constructor builds a Regular-style font, so bold, italic or underline set on the
        ' label is not printed. Only the family name and SizeInPoints carry over.
        e.Graphics.DrawString(_FatLbl_00.Text, New Font(_FatLbl_00.Font.Name, _FatLbl_00.Font.SizeInPoints), New SolidBrush(_FatLbl_00.ForeColor), _FatLbl_00.Left * 2, _FatLbl_00.Top * 2)
        e.Graphics.DrawString(_FatLbl_01.Text, New Font(_FatLbl_01.Font.Name, _FatLbl_01.Font.SizeInPoints), New SolidBrush(_FatLbl_01.ForeColor), _FatLbl_01.Left * 2, _FatLbl_01.Top * 2)
        e.Graphics.DrawString(_FatLbl_02.Text, New Font(_FatLbl_02.Font.Name, _FatLbl_02.Font.SizeInPoints), New SolidBrush(_FatLbl_02.ForeColor), _FatLbl_02.Left * 2, _FatLbl_02.Top * 2)
        e.Graphics.DrawString(_FatLbl_03.Text, New Font(_FatLbl_03.Font.Name, _FatLbl_03.Font.SizeInPoints), New SolidBrush(_FatLbl_03.ForeColor), _FatLbl_03.Left * 2, _FatLbl_03.Top * 2)
        e.Graphics.DrawString(_FatLbl_04.Text, New Font(_FatLbl_04.Font.Name, _FatLbl_04.Font.SizeInPoints), New SolidBrush(_FatLbl_04.ForeColor), _FatLbl_04.Left * 2, _FatLbl_04.Top * 2)
        e.Graphics.DrawString(_FatLbl_05.Text, New Font(_FatLbl_05.Font.Name, _FatLbl_05.Font.SizeInPoints), New SolidBrush(_FatLbl_05.ForeColor), _FatLbl_05.Left * 2, _FatLbl_05.Top * 2)
        e.Graphics.DrawString(_FatLbl_06.Text, New Font(_FatLbl_06.Font.Name, _FatLbl_06.Font.SizeInPoints), New SolidBrush(_FatLbl_06.ForeColor), _FatLbl_06.Left * 2, _FatLbl_06.Top * 2)
        e.Graphics.DrawString(_FatLbl_07.Text, New Font(_FatLbl_07.Font.Name, _FatLbl_07.Font.SizeInPoints), New SolidBrush(_FatLbl_07.ForeColor), _FatLbl_07.Left * 2, _FatLbl_07.Top * 2)
        e.Graphics.DrawString(_FatLbl_08.Text, New Font(_FatLbl_08.Font.Name, _FatLbl_08.Font.SizeInPoints), New SolidBrush(_FatLbl_08.ForeColor), _FatLbl_08.Left * 2, _FatLbl_08.Top * 2)
        e.Graphics.DrawString(_FatLbl_09.Text, New Font(_FatLbl_09.Font.Name, _FatLbl_09.Font.SizeInPoints), New SolidBrush(_FatLbl_09.ForeColor), _FatLbl_09.Left * 2, _FatLbl_09.Top * 2)
        ' Right-aligned form, used for 16 of the labels. The label's right edge, Left+Width, is
        ' doubled, and the measured width of the text is subtracted from it. The text therefore
        ' ends at the label's doubled right edge whatever its length. For example, with Left 300,
        ' Width 80 and a measured text width of 45, the text starts at 760 − 45 = 715 and ends at
        ' 760. MeasureString uses the same Graphics and an identical font, so the measured width
        ' matches what DrawString renders.
        e.Graphics.DrawString(_FatLbl_10.Text, New Font(_FatLbl_10.Font.Name, _FatLbl_10.Font.SizeInPoints), New SolidBrush(_FatLbl_10.ForeColor), (_FatLbl_10.Left + _FatLbl_10.Width) * 2.0 - e.Graphics.MeasureString(_FatLbl_10.Text, New Font(_FatLbl_10.Font.Name, _FatLbl_10.Font.SizeInPoints)).Width, _FatLbl_10.Top * 2)
        e.Graphics.DrawString(_FatLbl_11.Text, New Font(_FatLbl_11.Font.Name, _FatLbl_11.Font.SizeInPoints), New SolidBrush(_FatLbl_11.ForeColor), _FatLbl_11.Left * 2, _FatLbl_11.Top * 2)
        e.Graphics.DrawString(_FatLbl_12.Text, New Font(_FatLbl_12.Font.Name, _FatLbl_12.Font.SizeInPoints), New SolidBrush(_FatLbl_12.ForeColor), _FatLbl_12.Left * 2, _FatLbl_12.Top * 2)
        e.Graphics.DrawString(_FatLbl_13.Text, New Font(_FatLbl_13.Font.Name, _FatLbl_13.Font.SizeInPoints), New SolidBrush(_FatLbl_13.ForeColor), _FatLbl_13.Left * 2, _FatLbl_13.Top * 2)
        ' Right-aligned like _FatLbl_10. From _FatLbl_10 through _FatLbl_46, every fourth label
        ' uses this form.
        e.Graphics.DrawString(_FatLbl_14.Text, New Font(_FatLbl_14.Font.Name, _FatLbl_14.Font.SizeInPoints), New SolidBrush(_FatLbl_14.ForeColor), (_FatLbl_14.Left + _FatLbl_14.Width) * 2.0 - e.Graphics.MeasureString(_FatLbl_14.Text, New Font(_FatLbl_14.Font.Name, _FatLbl_14.Font.SizeInPoints)).Width, _FatLbl_14.Top * 2)
        e.Graphics.DrawString(_FatLbl_15.Text, New Font(_FatLbl_15.Font.Name, _FatLbl_15.Font.SizeInPoints), New SolidBrush(_FatLbl_15.ForeColor), _FatLbl_15.Left * 2, _FatLbl_15.Top * 2)
        e.Graphics.DrawString(_FatLbl_16.Text, New Font(_FatLbl_16.Font.Name, _FatLbl_16.Font.SizeInPoints), New SolidBrush(_FatLbl_16.ForeColor), _FatLbl_16.Left * 2, _FatLbl_16.Top * 2)
        e.Graphics.DrawString(_FatLbl_17.Text, New Font(_FatLbl_17.Font.Name, _FatLbl_17.Font.SizeInPoints), New SolidBrush(_FatLbl_17.ForeColor), _FatLbl_17.Left * 2, _FatLbl_17.Top * 2)
        e.Graphics.DrawString(_FatLbl_18.Text, New Font(_FatLbl_18.Font.Name, _FatLbl_18.Font.SizeInPoints), New SolidBrush(_FatLbl_18.ForeColor), (_FatLbl_18.Left + _FatLbl_18.Width) * 2.0 - e.Graphics.MeasureString(_FatLbl_18.Text, New Font(_FatLbl_18.Font.Name, _FatLbl_18.Font.SizeInPoints)).Width, _FatLbl_18.Top * 2)
        e.Graphics.DrawString(_FatLbl_19.Text, New Font(_FatLbl_19.Font.Name, _FatLbl_19.Font.SizeInPoints), New SolidBrush(_FatLbl_19.ForeColor), _FatLbl_19.Left * 2, _FatLbl_19.Top * 2)
        e.Graphics.DrawString(_FatLbl_20.Text, New Font(_FatLbl_20.Font.Name, _FatLbl_20.Font.SizeInPoints), New SolidBrush(_FatLbl_20.ForeColor), _FatLbl_20.Left * 2, _FatLbl_20.Top * 2)
        e.Graphics.DrawString(_FatLbl_21.Text, New Font(_FatLbl_21.Font.Name, _FatLbl_21.Font.SizeInPoints), New SolidBrush(_FatLbl_21.ForeColor), _FatLbl_21.Left * 2, _FatLbl_21.Top * 2)
        e.Graphics.DrawString(_FatLbl_22.Text, New Font(_FatLbl_22.Font.Name, _FatLbl_22.Font.SizeInPoints), New SolidBrush(_FatLbl_22.ForeColor), (_FatLbl_22.Left + _FatLbl_22.Width) * 2.0 - e.Graphics.MeasureString(_FatLbl_22.Text, New Font(_FatLbl_22.Font.Name, _FatLbl_22.Font.SizeInPoints)).Width, _FatLbl_22.Top * 2)
        e.Graphics.DrawString(_FatLbl_23.Text, New Font(_FatLbl_23.Font.Name, _FatLbl_23.Font.SizeInPoints), New SolidBrush(_FatLbl_23.ForeColor), _FatLbl_23.Left * 2, _FatLbl_23.Top * 2)
        e.Graphics.DrawString(_FatLbl_24.Text, New Font(_FatLbl_24.Font.Name, _FatLbl_24.Font.SizeInPoints), New SolidBrush(_FatLbl_24.ForeColor), _FatLbl_24.Left * 2, _FatLbl_24.Top * 2)
        e.Graphics.DrawString(_FatLbl_25.Text, New Font(_FatLbl_25.Font.Name, _FatLbl_25.Font.SizeInPoints), New SolidBrush(_FatLbl_25.ForeColor), _FatLbl_25.Left * 2, _FatLbl_25.Top * 2)
        e.Graphics.DrawString(_FatLbl_26.Text, New Font(_FatLbl_26.Font.Name, _FatLbl_26.Font.SizeInPoints), New SolidBrush(_FatLbl_26.ForeColor), (_FatLbl_26.Left + _FatLbl_26.Width) * 2.0 - e.Graphics.MeasureString(_FatLbl_26.Text, New Font(_FatLbl_26.Font.Name, _FatLbl_26.Font.SizeInPoints)).Width, _FatLbl_26.Top * 2)
        e.Graphics.DrawString(_FatLbl_27.Text, New Font(_FatLbl_27.Font.Name, _FatLbl_27.Font.SizeInPoints), New SolidBrush(_FatLbl_27.ForeColor), _FatLbl_27.Left * 2, _FatLbl_27.Top * 2)
        e.Graphics.DrawString(_FatLbl_28.Text, New Font(_FatLbl_28.Font.Name, _FatLbl_28.Font.SizeInPoints), New SolidBrush(_FatLbl_28.ForeColor), _FatLbl_28.Left * 2, _FatLbl_28.Top * 2)
        e.Graphics.DrawString(_FatLbl_29.Text, New Font(_FatLbl_29.Font.Name, _FatLbl_29.Font.SizeInPoints), New SolidBrush(_FatLbl_29.ForeColor), _FatLbl_29.Left * 2, _FatLbl_29.Top * 2)
        ' Another of the every-fourth right-aligned labels. Switching a label between the two
        ' forms only means changing its x argument; the y argument is always Top*2.
        e.Graphics.DrawString(_FatLbl_30.Text, New Font(_FatLbl_30.Font.Name, _FatLbl_30.Font.SizeInPoints), New SolidBrush(_FatLbl_30.ForeColor), (_FatLbl_30.Left + _FatLbl_30.Width) * 2.0 - e.Graphics.MeasureString(_FatLbl_30.Text, New Font(_FatLbl_30.Font.Name, _FatLbl_30.Font.SizeInPoints)).Width, _FatLbl_30.Top * 2)
        e.Graphics.DrawString(_FatLbl_31.Text, New Font(_FatLbl_31.Font.Name, _FatLbl_31.Font.SizeInPoints), New SolidBrush(_FatLbl_31.ForeColor), _FatLbl_31.Left * 2, _FatLbl_31.Top * 2)
        e.Graphics.DrawString(_FatLbl_32.Text, New Font(_FatLbl_32.Font.Name, _FatLbl_32.Font.SizeInPoints), New SolidBrush(_FatLbl_32.ForeColor), _FatLbl_32.Left * 2, _FatLbl_32.Top * 2)
        e.Graphics.DrawString(_FatLbl_33.Text, New Font(_FatLbl_33.Font.Name, _FatLbl_33.Font.SizeInPoints), New SolidBrush(_FatLbl_33.ForeColor), _FatLbl_33.Left * 2, _FatLbl_33.Top * 2)
        e.Graphics.DrawString(_FatLbl_34.Text, New Font(_FatLbl_34.Font.Name, _FatLbl_34.Font.SizeInPoints), New SolidBrush(_FatLbl_34.ForeColor), (_FatLbl_34.Left + _FatLbl_34.Width) * 2.0 - e.Graphics.MeasureString(_FatLbl_34.Text, New Font(_FatLbl_34.Font.Name, _FatLbl_34.Font.SizeInPoints)).Width, _FatLbl_34.Top * 2)
        e.Graphics.DrawString(_FatLbl_35.Text, New Font(_FatLbl_35.Font.Name, _FatLbl_35.Font.SizeInPoints), New SolidBrush(_FatLbl_35.ForeColor), _FatLbl_35.Left * 2, _FatLbl_35.Top * 2)
        ' Right-aligned, directly after _FatLbl_46. From here the fixed every-fourth pattern
        ' stops, so check each line on its own before assuming its alignment.
        e.Graphics.DrawString(_FatLbl_36.Text, New Font(_FatLbl_36.Font.Name, _FatLbl_36.Font.SizeInPoints), New SolidBrush(_FatLbl_36.ForeColor), _FatLbl_36.Left * 2, _FatLbl_36.Top * 2)
        e.Graphics.DrawString(_FatLbl_37.Text, New Font(_FatLbl_37.Font.Name, _FatLbl_37.Font.SizeInPoints), New SolidBrush(_FatLbl_37.ForeColor), _FatLbl_37.Left * 2, _FatLbl_37.Top * 2)
        e.Graphics.DrawString(_FatLbl_38.Text, New Font(_FatLbl_38.Font.Name, _FatLbl_38.Font.SizeInPoints), New SolidBrush(_FatLbl_38.ForeColor), (_FatLbl_38.Left + _FatLbl_38.Width) * 2.0 - e.Graphics.MeasureString(_FatLbl_38.Text, New Font(_FatLbl_38.Font.Name, _FatLbl_38.Font.SizeInPoints)).Width, _FatLbl_38.Top * 2)
        e.Graphics.DrawString(_FatLbl_39.Text, New Font(_FatLbl_39.Font.Name, _FatLbl_39.Font.SizeInPoints), New SolidBrush(_FatLbl_39.ForeColor), _FatLbl_39.Left * 2, _FatLbl_39.Top * 2)
        e.Graphics.DrawString(_FatLbl_40.Text, New Font(_FatLbl_40.Font.Name, _FatLbl_40.Font.SizeInPoints), New SolidBrush(_FatLbl_40.ForeColor), _FatLbl_40.Left * 2, _FatLbl_40.Top * 2)
        e.Graphics.DrawString(_FatLbl_41.Text, New Font(_FatLbl_41.Font.Name, _FatLbl_41.Font.SizeInPoints), New SolidBrush(_FatLbl_41.ForeColor), _FatLbl_41.Left * 2, _FatLbl_41.Top * 2)
        e.Graphics.DrawString(_FatLbl_42.Text, New Font(_FatLbl_42.Font.Name, _FatLbl_42.Font.SizeInPoints), New SolidBrush(_FatLbl_42.ForeColor), (_FatLbl_42.Left + _FatLbl_42.Width) * 2.0 - e.Graphics.MeasureString(_FatLbl_42.Text, New Font(_FatLbl_42.Font.Name, _FatLbl_42.Font.SizeInPoints)).Width, _FatLbl_42.Top * 2)
        ' _FatLbl_53 and _FatLbl_54 are both right-aligned, each against its own right edge, so
        ' they stay separate as long as their labels do not overlap on the form.
        e.Graphics.DrawString(_FatLbl_43.Text, New Font(_FatLbl_43.Font.Name, _FatLbl_43.Font.SizeInPoints), New SolidBrush(_FatLbl_43.ForeColor), _FatLbl_43.Left * 2, _FatLbl_43.Top * 2)
        e.Graphics.DrawString(_FatLbl_44.Text, New Font(_FatLbl_44.Font.Name, _FatLbl_44.Font.SizeInPoints), New SolidBrush(_FatLbl_44.ForeColor), _FatLbl_44.Left * 2, _FatLbl_44.Top * 2)
        e.Graphics.DrawString(_FatLbl_45.Text, New Font(_FatLbl_45.Font.Name, _FatLbl_45.Font.SizeInPoints), New SolidBrush(_FatLbl_45.ForeColor), _FatLbl_45.Left * 2, _FatLbl_45.Top * 2)
        e.Graphics.DrawString(_FatLbl_46.Text, New Font(_FatLbl_46.Font.Name, _FatLbl_46.Font.SizeInPoints), New SolidBrush(_FatLbl_46.ForeColor), (_FatLbl_46.Left + _FatLbl_46.Width) * 2.0 - e.Graphics.MeasureString(_FatLbl_46.Text, New Font(_FatLbl_46.Font.Name, _FatLbl_46.Font.SizeInPoints)).Width, _FatLbl_46.Top * 2)
        e.Graphics.DrawString(_FatLbl_47.Text, New Font(_FatLbl_47.Font.Name, _FatLbl_47.Font.SizeInPoints), New SolidBrush(_FatLbl_47.ForeColor), (_FatLbl_47.Left + _FatLbl_47.Width) * 2.0 - e.Graphics.MeasureString(_FatLbl_47.Text, New Font(_FatLbl_47.Font.Name, _FatLbl_47.Font.SizeInPoints)).Width, _FatLbl_47.Top * 2)
        e.Graphics.DrawString(_FatLbl_48.Text, New Font(_FatLbl_48.Font.Name, _FatLbl_48.Font.SizeInPoints), New SolidBrush(_FatLbl_48.ForeColor), _FatLbl_48.Left * 2, _FatLbl_48.Top * 2)
        e.Graphics.DrawString(_FatLbl_49.Text, New Font(_FatLbl_49.Font.Name, _FatLbl_49.Font.SizeInPoints), New SolidBrush(_FatLbl_49.ForeColor), (_FatLbl_49.Left + _FatLbl_49.Width) * 2.0 - e.Graphics.MeasureString(_FatLbl_49.Text, New Font(_FatLbl_49.Font.Name, _FatLbl_49.Font.SizeInPoints)).Width, _FatLbl_49.Top * 2)
        e.Graphics.DrawString(_FatLbl_50.Text, New Font(_FatLbl_50.Font.Name, _FatLbl_50.Font.SizeInPoints), New SolidBrush(_FatLbl_50.ForeColor), _FatLbl_50.Left * 2, _FatLbl_50.Top * 2)
        e.Graphics.DrawString(_FatLbl_51.Text, New Font(_FatLbl_51.Font.Name, _FatLbl_51.Font.SizeInPoints), New SolidBrush(_FatLbl_51.ForeColor), (_FatLbl_51.Left + _FatLbl_51.Width) * 2.0 - e.Graphics.MeasureString(_FatLbl_51.Text, New Font(_FatLbl_51.Font.Name, _FatLbl_51.Font.SizeInPoints)).Width, _FatLbl_51.Top * 2)
        e.Graphics.DrawString(_FatLbl_52.Text, New Font(_FatLbl_52.Font.Name, _FatLbl_52.Font.SizeInPoints), New SolidBrush(_FatLbl_52.ForeColor), _FatLbl_52.Left * 2, _FatLbl_52.Top * 2)
        e.Graphics.DrawString(_FatLbl_53.Text, New Font(_FatLbl_53.Font.Name, _FatLbl_53.Font.SizeInPoints), New SolidBrush(_FatLbl_53.ForeColor), (_FatLbl_53.Left + _FatLbl_53.Width) * 2.0 - e.Graphics.MeasureString(_FatLbl_53.Text, New Font(_FatLbl_53.Font.Name, _FatLbl_53.Font.SizeInPoints)).Width, _FatLbl_53.Top * 2)
        e.Graphics.DrawString(_FatLbl_54.Text, New Font(_FatLbl_54.Font.Name, _FatLbl_54.Font.SizeInPoints), New SolidBrush(_FatLbl_54.ForeColor), (_FatLbl_54.Left + _FatLbl_54.Width) * 2.0 - e.Graphics.MeasureString(_FatLbl_54.Text, New Font(_FatLbl_54.Font.Name, _FatLbl_54.Font.SizeInPoints)).Width, _FatLbl_54.Top * 2)
        ' _FatLbl_55 through _FatLbl_64 are all left-aligned, each anchored at its own doubled
        ' Left and Top.
        e.Graphics.DrawString(_FatLbl_55.Text, New Font(_FatLbl_55.Font.Name, _FatLbl_55.Font.SizeInPoints), New SolidBrush(_FatLbl_55.ForeColor), _FatLbl_55.Left * 2, _FatLbl_55.Top * 2)
        e.Graphics.DrawString(_FatLbl_56.Text, New Font(_FatLbl_56.Font.Name, _FatLbl_56.Font.SizeInPoints), New SolidBrush(_FatLbl_56.ForeColor), _FatLbl_56.Left * 2, _FatLbl_56.Top * 2)
        e.Graphics.DrawString(_FatLbl_57.Text, New Font(_FatLbl_57.Font.Name, _FatLbl_57.Font.SizeInPoints), New SolidBrush(_FatLbl_57.ForeColor), _FatLbl_57.Left * 2, _FatLbl_57.Top * 2)
        e.Graphics.DrawString(_FatLbl_58.Text, New Font(_FatLbl_58.Font.Name, _FatLbl_58.Font.SizeInPoints), New SolidBrush(_FatLbl_58.ForeColor), _FatLbl_58.Left * 2, _FatLbl_58.Top * 2)
        e.Graphics.DrawString(_FatLbl_59.Text, New Font(_FatLbl_59.Font.Name, _FatLbl_59.Font.SizeInPoints), New SolidBrush(_FatLbl_59.ForeColor), _FatLbl_59.Left * 2, _FatLbl_59.Top * 2)
        e.Graphics.DrawString(_FatLbl_60.Text, New Font(_FatLbl_60.Font.Name, _FatLbl_60.Font.SizeInPoints), New SolidBrush(_FatLbl_60.ForeColor), _FatLbl_60.Left * 2, _FatLbl_60.Top * 2)
        e.Graphics.DrawString(_FatLbl_61.Text, New Font(_FatLbl_61.Font.Name, _FatLbl_61.Font.SizeInPoints), New SolidBrush(_FatLbl_61.ForeColor), _FatLbl_61.Left * 2, _FatLbl_61.Top * 2)
        e.Graphics.DrawString(_FatLbl_62.Text, New Font(_FatLbl_62.Font.Name, _FatLbl_62.Font.SizeInPoints), New SolidBrush(_FatLbl_62.ForeColor), _FatLbl_62.Left * 2, _FatLbl_62.Top * 2)
        e.Graphics.DrawString(_FatLbl_63.Text, New Font(_FatLbl_63.Font.Name, _FatLbl_63.Font.SizeInPoints), New SolidBrush(_FatLbl_63.ForeColor), _FatLbl_63.Left * 2, _FatLbl_63.Top * 2)
        e.Graphics.DrawString(_FatLbl_64.Text, New Font(_FatLbl_64.Font.Name, _FatLbl_64.Font.SizeInPoints), New SolidBrush(_FatLbl_64.ForeColor), _FatLbl_64.Left * 2, _FatLbl_64.Top * 2)
        ' The last label, right-aligned. After it the handler returns, and the printed page holds
        ' exactly the 66 labels drawn above.
        e.Graphics.DrawString(_FatLbl_65.Text, New Font(_FatLbl_65.Font.Name, _FatLbl_65.Font.SizeInPoints), New SolidBrush(_FatLbl_65.ForeColor), (_FatLbl_65.Left + _FatLbl_65.Width) * 2.0 - e.Graphics.MeasureString(_FatLbl_65.Text, New Font(_FatLbl_65.Font.Name, _FatLbl_65.Font.SizeInPoints)).Width, _FatLbl_65.Top * 2)
    End Sub

    ''' <summary>
    ''' Opens a font dialog for the control at position F1GLblIdx in the form's Controls collection,
    ''' then copies the chosen font and colour back onto it. F1GLblIdx must be a valid index into
    ''' Controls when this runs, or the indexer throws.
    ''' </summary>
    Private Sub FtFntName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FtFntName.Click
        ' Seeds the dialog with the control's current font and colour so it opens showing the
        ' present settings.
        FontDialog1.Font = Controls(F1GLblIdx).Font
        FontDialog1.Color = Controls(F1GLblIdx).ForeColor
        ' The value returned by ShowDialog is not examined. The next two lines copy whatever Font
        ' and Color the dialog holds once it closes.
        FontDialog1.ShowDialog()
        ' If the control at F1GLblIdx is one of the printed labels, its new font family, point
        ' size and colour are what PrintPage reads on the next print. A new font style is shown on
        ' screen but is not printed, because PrintPage builds a Regular-style font.
        Controls(F1GLblIdx).Font = FontDialog1.Font
        Controls(F1GLblIdx).ForeColor = FontDialog1.Color
    End Sub

End Class
