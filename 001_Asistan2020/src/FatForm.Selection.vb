' Lets the user pick a label on the form with the mouse and then move it, or a whole group of
' labels, with the arrow keys. The mouse handler stores the picked label's position in Me.Controls
' in F1GLblIdx and highlights it. The key handler on TxtInVsbl reads that same index to decide
' what to move, so a label must be picked before arrow keys have any effect. A right click also
' sets up paired context-menu items from which optional labels are currently visible. Label groups
' are told apart by numeric ranges of their Tag values.
Partial Public Class FatForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on mouse-down on a label. It moves the highlight from the previous pick to this one
    ''' and, for the right button only, prepares the context menu before it opens.
    ''' </summary>
    Private Sub TumAlanlarClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles _
        _FatLbl_00.MouseDown
        ' An F1GLblIdx of 99 or more means nothing is picked yet, so only a real earlier pick has
        ' its highlight cleared before the new one is marked.
        If F1GLblIdx < 99 Then Me.Controls(F1GLblIdx).BackColor = Color.Transparent
        ' The index into Me.Controls is stored, not the control itself. TxtInVsbl_KeyUp resolves
        ' it again on every key, so it points at the right label only while the collection's order
        ' stays the same.
        F1GLblIdx = Me.Controls.IndexOf(DirectCast(sender, Control))
        Me.Controls(F1GLblIdx).BackColor = Color.LightGray
        ' A left click only changes the selection; the menu items are recomputed only for the
        ' right button.
        If e.Button = MouseButtons.Right Then
            FtItemEkle.Visible = True : FtItemCikar.Visible = True
            ' Each line sets a complementary pair. The first item shows when its label is hidden
            ' and the second when it is visible, so exactly one item of every pair appears. The
            ' same pattern repeats for sixteen labels.
            FtItemEkSyn.Visible = Not _FatLbl_01.Visible : FtItemCkSyn.Visible = _FatLbl_01.Visible
            FtItemEkAdBrFy.Visible = Not _FatLbl_07.Visible : FtItemCkAdBrFy.Visible = _FatLbl_07.Visible
            FtItemEkYzUc.Visible = Not _FatLbl_48.Visible : FtItemCkYzUc.Visible = _FatLbl_48.Visible
            FtItemEkYzIki.Visible = Not _FatLbl_50.Visible : FtItemCkYzIki.Visible = _FatLbl_50.Visible
            FtItemEkYzBir.Visible = Not _FatLbl_52.Visible : FtItemCkYzBir.Visible = _FatLbl_52.Visible
            FtItemEkKdvUc.Visible = Not _FatLbl_49.Visible : FtItemCkKdvUc.Visible = _FatLbl_49.Visible
            FtItemEkKdvIki.Visible = Not _FatLbl_51.Visible : FtItemCkKdvIki.Visible = _FatLbl_51.Visible
            FtItemEkDpNtI.Visible = Not _FatLbl_56.Visible : FtItemCkDpNtI.Visible = _FatLbl_56.Visible
            FtItemEkDpNtII.Visible = Not _FatLbl_57.Visible : FtItemCkDpNtII.Visible = _FatLbl_57.Visible
            FtItemEkTxtI.Visible = Not _FatLbl_58.Visible : FtItemCkTxtI.Visible = _FatLbl_58.Visible
            FtItemEkTxtII.Visible = Not _FatLbl_59.Visible : FtItemCkTxtII.Visible = _FatLbl_59.Visible
            FtItemEkTxtIII.Visible = Not _FatLbl_60.Visible : FtItemCkTxtIII.Visible = _FatLbl_60.Visible
            FtItemEkTxtIV.Visible = Not _FatLbl_61.Visible : FtItemCkTxtIV.Visible = _FatLbl_61.Visible
            FtItemEkTxtV.Visible = Not _FatLbl_62.Visible : FtItemCkTxtV.Visible = _FatLbl_62.Visible
            FtItemEkTxtVI.Visible = Not _FatLbl_63.Visible : FtItemCkTxtVI.Visible = _FatLbl_63.Visible
            FtItemEkTxtKvYz.Visible = Not _FatLbl_64.Visible : FtItemCkTxtKvYz.Visible = _FatLbl_64.Visible
            ' Tag is compared as a number through late binding. Only controls tagged 20050 through
            ' 20057 get the FtCommYz entry, captioned with the control's own text and a suffix.
            If Me.Controls(F1GLblIdx).Tag > 20049 And Me.Controls(F1GLblIdx).Tag < 20058 Then
                FtCommYz.Text = Me.Controls(F1GLblIdx).Text & " (Değiştir)" : FtCommYz.Visible = True
            Else : FtCommYz.Visible = False
            End If
            ' When all sixteen optional labels are visible, every item under FtItemEkle is already
            ' hidden, so the parent item is hidden as well.
            If _FatLbl_01.Visible And _FatLbl_07.Visible And _FatLbl_48.Visible And _FatLbl_50.Visible And _FatLbl_52.Visible And _
                _FatLbl_49.Visible And _FatLbl_51.Visible And _FatLbl_57.Visible And _FatLbl_56.Visible And _FatLbl_58.Visible And _
                _FatLbl_59.Visible And _FatLbl_60.Visible And _FatLbl_61.Visible And _FatLbl_62.Visible And _FatLbl_63.Visible _
                And _FatLbl_64.Visible Then FtItemEkle.Visible = False
            ' Likewise, when none of the sixteen labels is visible, every item under FtItemCikar
            ' is hidden, so that parent is hidden too.
            If Not _FatLbl_01.Visible And Not _FatLbl_07.Visible And Not _FatLbl_48.Visible And Not _FatLbl_50.Visible And Not _FatLbl_52.Visible And _
                Not _FatLbl_49.Visible And Not _FatLbl_51.Visible And Not _FatLbl_57.Visible And Not _FatLbl_56.Visible And Not _FatLbl_58.Visible And _
                Not _FatLbl_59.Visible And Not _FatLbl_60.Visible And Not _FatLbl_61.Visible And Not _FatLbl_62.Visible And Not _FatLbl_63.Visible _
                And Not _FatLbl_64.Visible Then FtItemCikar.Visible = False
            ' sender is used late-bound here, so the font dialog opens with the clicked label's
            ' current font.
            FontDialog1.Font = sender.Font
        End If
    End Sub
    Private Sub TxtInVsbl_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TxtInVsbl.KeyUp
        ' Fi is 1 while Shift is held and 0 otherwise. Every move below is therefore 1 + Fi * 40:
        ' 1 pixel normally, 41 pixels with Shift.
        Dim Fi As Int16 = IIf(e.Shift = True, 1, 0), i As Int16, ii As Int16
        ' Arrow keys do nothing until a label has been picked with the mouse.
        If F1GLblIdx < 99 Then
            If e.KeyCode = Keys.Right Then
                ' Tags 20010 to 20013 mark four column heads, and moving one of them sideways
                ' moves a whole column of labels. Any other tag moves only the picked control.
                If Me.Controls(F1GLblIdx).Tag > 20009 And Me.Controls(F1GLblIdx).Tag < 20014 Then
                    Select Case Me.Controls(F1GLblIdx).Tag
                        ' Each case moves ten labels numbered four apart. For 20010 these are 07,
                        ' 11, up to 43; 20011 starts at 08, 20012 at 09 and 20013 at 10. For
                        ' example, Shift+Right on tag 20011 shifts labels 08 through 44 right by
                        ' 41 pixels.
                        Case 20010
                            _FatLbl_07.Left = _FatLbl_07.Left + (1 + Fi * 40) : _FatLbl_11.Left = _FatLbl_11.Left + (1 + Fi * 40) : _FatLbl_15.Left = _FatLbl_15.Left + (1 + Fi * 40)
                            _FatLbl_19.Left = _FatLbl_19.Left + (1 + Fi * 40) : _FatLbl_23.Left = _FatLbl_23.Left + (1 + Fi * 40)
                            _FatLbl_27.Left = _FatLbl_27.Left + (1 + Fi * 40) : _FatLbl_31.Left = _FatLbl_31.Left + (1 + Fi * 40)
                            _FatLbl_35.Left = _FatLbl_35.Left + (1 + Fi * 40) : _FatLbl_39.Left = _FatLbl_39.Left + (1 + Fi * 40) : _FatLbl_43.Left = _FatLbl_43.Left + (1 + Fi * 40)
                        Case 20011
                            _FatLbl_08.Left = _FatLbl_08.Left + (1 + Fi * 40) : _FatLbl_12.Left = _FatLbl_12.Left + (1 + Fi * 40) : _FatLbl_16.Left = _FatLbl_16.Left + (1 + Fi * 40)
                            _FatLbl_20.Left = _FatLbl_20.Left + (1 + Fi * 40) : _FatLbl_24.Left = _FatLbl_24.Left + (1 + Fi * 40)
                            _FatLbl_28.Left = _FatLbl_28.Left + (1 + Fi * 40) : _FatLbl_32.Left = _FatLbl_32.Left + (1 + Fi * 40)
                            _FatLbl_36.Left = _FatLbl_36.Left + (1 + Fi * 40) : _FatLbl_40.Left = _FatLbl_40.Left + (1 + Fi * 40) : _FatLbl_44.Left = _FatLbl_44.Left + (1 + Fi * 40)
                        Case 20012
                            _FatLbl_09.Left = _FatLbl_09.Left + (1 + Fi * 40) : _FatLbl_13.Left = _FatLbl_13.Left + (1 + Fi * 40) : _FatLbl_17.Left = _FatLbl_17.Left + (1 + Fi * 40)
                            _FatLbl_21.Left = _FatLbl_21.Left + (1 + Fi * 40) : _FatLbl_25.Left = _FatLbl_25.Left + (1 + Fi * 40)
                            _FatLbl_29.Left = _FatLbl_29.Left + (1 + Fi * 40) : _FatLbl_33.Left = _FatLbl_33.Left + (1 + Fi * 40)
                            _FatLbl_37.Left = _FatLbl_37.Left + (1 + Fi * 40) : _FatLbl_41.Left = _FatLbl_41.Left + (1 + Fi * 40) : _FatLbl_45.Left = _FatLbl_45.Left + (1 + Fi * 40)
                        Case 20013
                            _FatLbl_10.Left = _FatLbl_10.Left + (1 + Fi * 40) : _FatLbl_14.Left = _FatLbl_14.Left + (1 + Fi * 40) : _FatLbl_18.Left = _FatLbl_18.Left + (1 + Fi * 40)
                            _FatLbl_22.Left = _FatLbl_22.Left + (1 + Fi * 40) : _FatLbl_26.Left = _FatLbl_26.Left + (1 + Fi * 40)
                            _FatLbl_30.Left = _FatLbl_30.Left + (1 + Fi * 40) : _FatLbl_34.Left = _FatLbl_34.Left + (1 + Fi * 40)
                            _FatLbl_38.Left = _FatLbl_38.Left + (1 + Fi * 40) : _FatLbl_42.Left = _FatLbl_42.Left + (1 + Fi * 40) : _FatLbl_46.Left = _FatLbl_46.Left + (1 + Fi * 40)
                    End Select
                Else : Me.Controls(F1GLblIdx).Left = Me.Controls(F1GLblIdx).Left + (1 + Fi * 40)
                End If
            End If
            ' Mirrors the Right branch with the step subtracted. Right followed by Left in the
            ' same Shift state puts the labels back where they were.
            If e.KeyCode = Keys.Left Then
                If Me.Controls(F1GLblIdx).Tag > 20009 And Me.Controls(F1GLblIdx).Tag < 20014 Then
                    Select Case Me.Controls(F1GLblIdx).Tag
                        Case 20010
                            _FatLbl_07.Left = _FatLbl_07.Left - (1 + Fi * 40) : _FatLbl_11.Left = _FatLbl_11.Left - (1 + Fi * 40) : _FatLbl_15.Left = _FatLbl_15.Left - (1 + Fi * 40)
                            _FatLbl_19.Left = _FatLbl_19.Left - (1 + Fi * 40) : _FatLbl_23.Left = _FatLbl_23.Left - (1 + Fi * 40)
                            _FatLbl_27.Left = _FatLbl_27.Left - (1 + Fi * 40) : _FatLbl_31.Left = _FatLbl_31.Left - (1 + Fi * 40)
                            _FatLbl_35.Left = _FatLbl_35.Left - (1 + Fi * 40) : _FatLbl_39.Left = _FatLbl_39.Left - (1 + Fi * 40) : _FatLbl_43.Left = _FatLbl_43.Left - (1 + Fi * 40)
                        Case 20011
                            _FatLbl_08.Left = _FatLbl_08.Left - (1 + Fi * 40) : _FatLbl_12.Left = _FatLbl_12.Left - (1 + Fi * 40) : _FatLbl_16.Left = _FatLbl_16.Left - (1 + Fi * 40)
                            _FatLbl_20.Left = _FatLbl_20.Left - (1 + Fi * 40) : _FatLbl_24.Left = _FatLbl_24.Left - (1 + Fi * 40)
                            _FatLbl_28.Left = _FatLbl_28.Left - (1 + Fi * 40) : _FatLbl_32.Left = _FatLbl_32.Left - (1 + Fi * 40)
                            _FatLbl_36.Left = _FatLbl_36.Left - (1 + Fi * 40) : _FatLbl_40.Left = _FatLbl_40.Left - (1 + Fi * 40) : _FatLbl_44.Left = _FatLbl_44.Left - (1 + Fi * 40)
                        Case 20012
                            _FatLbl_09.Left = _FatLbl_09.Left - (1 + Fi * 40) : _FatLbl_13.Left = _FatLbl_13.Left - (1 + Fi * 40) : _FatLbl_17.Left = _FatLbl_17.Left - (1 + Fi * 40)
                            _FatLbl_21.Left = _FatLbl_21.Left - (1 + Fi * 40) : _FatLbl_25.Left = _FatLbl_25.Left - (1 + Fi * 40)
                            _FatLbl_29.Left = _FatLbl_29.Left - (1 + Fi * 40) : _FatLbl_33.Left = _FatLbl_33.Left - (1 + Fi * 40)
                            _FatLbl_37.Left = _FatLbl_37.Left - (1 + Fi * 40) : _FatLbl_41.Left = _FatLbl_41.Left - (1 + Fi * 40) : _FatLbl_45.Left = _FatLbl_45.Left - (1 + Fi * 40)
                        Case 20013
                            _FatLbl_10.Left = _FatLbl_10.Left - (1 + Fi * 40) : _FatLbl_14.Left = _FatLbl_14.Left - (1 + Fi * 40) : _FatLbl_18.Left = _FatLbl_18.Left - (1 + Fi * 40)
                            _FatLbl_22.Left = _FatLbl_22.Left - (1 + Fi * 40) : _FatLbl_26.Left = _FatLbl_26.Left - (1 + Fi * 40)
                            _FatLbl_30.Left = _FatLbl_30.Left - (1 + Fi * 40) : _FatLbl_34.Left = _FatLbl_34.Left - (1 + Fi * 40)
                            _FatLbl_38.Left = _FatLbl_38.Left - (1 + Fi * 40) : _FatLbl_42.Left = _FatLbl_42.Left - (1 + Fi * 40) : _FatLbl_46.Left = _FatLbl_46.Left - (1 + Fi * 40)
                    End Select
                Else : Me.Controls(F1GLblIdx).Left = Me.Controls(F1GLblIdx).Left - (1 + Fi * 40)
                End If
            End If
            If e.KeyCode = Keys.Up Then
                ' A column head is not moved per column vertically. Every control tagged 20010 to
                ' 20049 shifts by the same step, so the whole block keeps its relative layout.
                If Me.Controls(F1GLblIdx).Tag > 20009 And Me.Controls(F1GLblIdx).Tag < 20014 Then
                    For i = 0 To Me.Controls.Count - 1
                        ' Controls outside the 20010–20049 tag range, including the 20050+ labels,
                        ' stay in place.
                        If Me.Controls(i).Tag > 20009 And Me.Controls(i).Tag < 20050 Then Me.Controls(i).Top = Me.Controls(i).Top - (1 + Fi * 40)
                    Next i
                Else : Me.Controls(F1GLblIdx).Top = Me.Controls(F1GLblIdx).Top - (1 + Fi * 40)
                End If
            End If
            ' Same block-or-single rule as Up, with the step added instead of subtracted.
            If e.KeyCode = Keys.Down Then
                If Me.Controls(F1GLblIdx).Tag > 20009 And Me.Controls(F1GLblIdx).Tag < 20014 Then
                    For ii = 0 To Me.Controls.Count - 1
                        ' Moves the same set of tagged controls as the Up branch, so Up then Down
                        ' in the same Shift state restores them.
                        If Me.Controls(ii).Tag > 20009 And Me.Controls(ii).Tag < 20050 Then Me.Controls(ii).Top = Me.Controls(ii).Top + (1 + Fi * 40)
                    Next ii
                Else : Me.Controls(F1GLblIdx).Top = Me.Controls(F1GLblIdx).Top + (1 + Fi * 40)
                End If
            End If
        End If
    End Sub
    Private Sub TxtInVsbl_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TxtInVsbl.MouseUp
    End Sub
End Class
