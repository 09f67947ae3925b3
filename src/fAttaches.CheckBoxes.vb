Partial Public Class fAttaches
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Keeps hand-in box 1 fixed at the value stored in its Tag, then colours it. Boxes 2 to 21
    ''' repeat this handler with their own pair, so any change here must be copied to all 21.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        ' A user click or Space key happens while the box has focus, so the change is undone by
        ' writing Tag back. Code that sets Checked while the box has no focus is left alone. Code
        ' must therefore set Tag before Checked, or the next click snaps the box back to an old
        ' value. Setting Checked here raises this event again at once. In that inner call the
        ' value already equals Tag, so nothing changes and it stops after one level. Example: Tag
        ' True, user clears the box, the handler sets it True again and the row shows red if not
        ' accepted. Tag may be Nothing, which gives False, a Boolean, a number where nonzero means
        ' True, or the text "True" or "False". Other text makes CBool throw.
        If CheckBox1.Focused Then CheckBox1.Checked = CBool(CheckBox1.Tag)
        ' Red means handed in but not accepted. This reads chkAccept1 as it stands now. If the
        ' accept box changes later, its own handler redoes this colour. Me.ForeColor is read at
        ' this moment, so a later change to the form's colour does not reach the box until the
        ' next event.
        CheckBox1.ForeColor = If(CheckBox1.Checked And Not chkAccept1.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Focused Then CheckBox2.Checked = CBool(CheckBox2.Tag)
        CheckBox2.ForeColor = If(CheckBox2.Checked And Not chkAccept2.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub CheckBox3_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox3.CheckedChanged
        If CheckBox3.Focused Then CheckBox3.Checked = CBool(CheckBox3.Tag)
        CheckBox3.ForeColor = If(CheckBox3.Checked And Not chkAccept3.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub CheckBox4_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox4.CheckedChanged
        If CheckBox4.Focused Then CheckBox4.Checked = CBool(CheckBox4.Tag)
        CheckBox4.ForeColor = If(CheckBox4.Checked And Not chkAccept4.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub CheckBox5_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox5.CheckedChanged
        If CheckBox5.Focused Then CheckBox5.Checked = CBool(CheckBox5.Tag)
        CheckBox5.ForeColor = If(CheckBox5.Checked And Not chkAccept5.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub CheckBox6_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox6.CheckedChanged
        If CheckBox6.Focused Then CheckBox6.Checked = CBool(CheckBox6.Tag)
        CheckBox6.ForeColor = If(CheckBox6.Checked And Not chkAccept6.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub CheckBox7_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox7.CheckedChanged
        If CheckBox7.Focused Then CheckBox7.Checked = CBool(CheckBox7.Tag)
        CheckBox7.ForeColor = If(CheckBox7.Checked And Not chkAccept7.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub CheckBox8_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox8.CheckedChanged
        If CheckBox8.Focused Then CheckBox8.Checked = CBool(CheckBox8.Tag)
        CheckBox8.ForeColor = If(CheckBox8.Checked And Not chkAccept8.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub CheckBox9_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox9.CheckedChanged
        If CheckBox9.Focused Then CheckBox9.Checked = CBool(CheckBox9.Tag)
        CheckBox9.ForeColor = If(CheckBox9.Checked And Not chkAccept9.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub CheckBox10_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox10.CheckedChanged
        If CheckBox10.Focused Then CheckBox10.Checked = CBool(CheckBox10.Tag)
        CheckBox10.ForeColor = If(CheckBox10.Checked And Not chkAccept10.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub CheckBox11_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox11.CheckedChanged
        If CheckBox11.Focused Then CheckBox11.Checked = CBool(CheckBox11.Tag)
        CheckBox11.ForeColor = If(CheckBox11.Checked And Not chkAccept11.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub CheckBox12_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox12.CheckedChanged
        If CheckBox12.Focused Then CheckBox12.Checked = CBool(CheckBox12.Tag)
        CheckBox12.ForeColor = If(CheckBox12.Checked And Not chkAccept12.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub CheckBox13_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox13.CheckedChanged
        If CheckBox13.Focused Then CheckBox13.Checked = CBool(CheckBox13.Tag)
        CheckBox13.ForeColor = If(CheckBox13.Checked And Not chkAccept13.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub CheckBox14_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox14.CheckedChanged
        If CheckBox14.Focused Then CheckBox14.Checked = CBool(CheckBox14.Tag)
        CheckBox14.ForeColor = If(CheckBox14.Checked And Not chkAccept14.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub CheckBox15_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox15.CheckedChanged
        If CheckBox15.Focused Then CheckBox15.Checked = CBool(CheckBox15.Tag)
        CheckBox15.ForeColor = If(CheckBox15.Checked And Not chkAccept15.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub CheckBox16_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox16.CheckedChanged
        If CheckBox16.Focused Then CheckBox16.Checked = CBool(CheckBox16.Tag)
        CheckBox16.ForeColor = If(CheckBox16.Checked And Not chkAccept16.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub CheckBox17_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox17.CheckedChanged
        If CheckBox17.Focused Then CheckBox17.Checked = CBool(CheckBox17.Tag)
        CheckBox17.ForeColor = If(CheckBox17.Checked And Not chkAccept17.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub CheckBox18_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox18.CheckedChanged
        If CheckBox18.Focused Then CheckBox18.Checked = CBool(CheckBox18.Tag)
        CheckBox18.ForeColor = If(CheckBox18.Checked And Not chkAccept18.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub CheckBox19_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox19.CheckedChanged
        If CheckBox19.Focused Then CheckBox19.Checked = CBool(CheckBox19.Tag)
        CheckBox19.ForeColor = If(CheckBox19.Checked And Not chkAccept19.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub CheckBox20_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox20.CheckedChanged
        If CheckBox20.Focused Then CheckBox20.Checked = CBool(CheckBox20.Tag)
        CheckBox20.ForeColor = If(CheckBox20.Checked And Not chkAccept20.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    ''' <summary>
    ''' The last row. The pattern ends at 21, so a new row needs a new pair of boxes and both of its
    ''' handlers.
    ''' </summary>
    Private Sub CheckBox21_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox21.CheckedChanged
        If CheckBox21.Focused Then CheckBox21.Checked = CBool(CheckBox21.Tag)
        CheckBox21.ForeColor = If(CheckBox21.Checked And Not chkAccept21.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub

    ''' <summary>
    ''' Keeps acceptance box 1 fixed at its Tag value, colours it, and recolours hand-in box 1.
    ''' Boxes 2 to 21 repeat this handler with their own pair.
    ''' </summary>
    Private Sub chkAccept1_CheckedChanged(sender As Object, e As EventArgs) Handles chkAccept1.CheckedChanged
        ' The same undo rule applies as for the hand-in boxes: only changes made while focused go
        ' back to Tag. The inner event this raises does the colouring once more with the same
        ' result.
        If chkAccept1.Focused Then chkAccept1.Checked = CBool(chkAccept1.Tag)
        ' Green marks an accepted document. An unaccepted one takes the form's colour, not red,
        ' because red belongs only on the hand-in box.
        chkAccept1.ForeColor = If(chkAccept1.Checked, MF.GetColor(0, 120, 0), Me.ForeColor)
        ' This must come after the revert above so the hand-in colour uses the final acceptance
        ' state. Without it, hand-in box 1 would keep the red it was given before acceptance was
        ' loaded. Example: handed in True, then accept set True, so the box turns from red to the
        ' form colour.
        CheckBox1.ForeColor = If(CheckBox1.Checked And Not chkAccept1.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub chkAccept2_CheckedChanged(sender As Object, e As EventArgs) Handles chkAccept2.CheckedChanged
        If chkAccept2.Focused Then chkAccept2.Checked = CBool(chkAccept2.Tag)
        chkAccept2.ForeColor = If(chkAccept2.Checked, MF.GetColor(0, 120, 0), Me.ForeColor)
        CheckBox2.ForeColor = If(CheckBox2.Checked And Not chkAccept2.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub chkAccept3_CheckedChanged(sender As Object, e As EventArgs) Handles chkAccept3.CheckedChanged
        If chkAccept3.Focused Then chkAccept3.Checked = CBool(chkAccept3.Tag)
        chkAccept3.ForeColor = If(chkAccept3.Checked, MF.GetColor(0, 120, 0), Me.ForeColor)
        CheckBox3.ForeColor = If(CheckBox3.Checked And Not chkAccept3.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub chkAccept4_CheckedChanged(sender As Object, e As EventArgs) Handles chkAccept4.CheckedChanged
        If chkAccept4.Focused Then chkAccept4.Checked = CBool(chkAccept4.Tag)
        chkAccept4.ForeColor = If(chkAccept4.Checked, MF.GetColor(0, 120, 0), Me.ForeColor)
        CheckBox4.ForeColor = If(CheckBox4.Checked And Not chkAccept4.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub chkAccept5_CheckedChanged(sender As Object, e As EventArgs) Handles chkAccept5.CheckedChanged
        If chkAccept5.Focused Then chkAccept5.Checked = CBool(chkAccept5.Tag)
        chkAccept5.ForeColor = If(chkAccept5.Checked, MF.GetColor(0, 120, 0), Me.ForeColor)
        CheckBox5.ForeColor = If(CheckBox5.Checked And Not chkAccept5.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub chkAccept6_CheckedChanged(sender As Object, e As EventArgs) Handles chkAccept6.CheckedChanged
        If chkAccept6.Focused Then chkAccept6.Checked = CBool(chkAccept6.Tag)
        chkAccept6.ForeColor = If(chkAccept6.Checked, MF.GetColor(0, 120, 0), Me.ForeColor)
        CheckBox6.ForeColor = If(CheckBox6.Checked And Not chkAccept6.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub chkAccept7_CheckedChanged(sender As Object, e As EventArgs) Handles chkAccept7.CheckedChanged
        If chkAccept7.Focused Then chkAccept7.Checked = CBool(chkAccept7.Tag)
        chkAccept7.ForeColor = If(chkAccept7.Checked, MF.GetColor(0, 120, 0), Me.ForeColor)
        CheckBox7.ForeColor = If(CheckBox7.Checked And Not chkAccept7.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub chkAccept8_CheckedChanged(sender As Object, e As EventArgs) Handles chkAccept8.CheckedChanged
        If chkAccept8.Focused Then chkAccept8.Checked = CBool(chkAccept8.Tag)
        chkAccept8.ForeColor = If(chkAccept8.Checked, MF.GetColor(0, 120, 0), Me.ForeColor)
        CheckBox8.ForeColor = If(CheckBox8.Checked And Not chkAccept8.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub chkAccept9_CheckedChanged(sender As Object, e As EventArgs) Handles chkAccept9.CheckedChanged
        If chkAccept9.Focused Then chkAccept9.Checked = CBool(chkAccept9.Tag)
        chkAccept9.ForeColor = If(chkAccept9.Checked, MF.GetColor(0, 120, 0), Me.ForeColor)
        CheckBox9.ForeColor = If(CheckBox9.Checked And Not chkAccept9.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub chkAccept10_CheckedChanged(sender As Object, e As EventArgs) Handles chkAccept10.CheckedChanged
        If chkAccept10.Focused Then chkAccept10.Checked = CBool(chkAccept10.Tag)
        chkAccept10.ForeColor = If(chkAccept10.Checked, MF.GetColor(0, 120, 0), Me.ForeColor)
        CheckBox10.ForeColor = If(CheckBox10.Checked And Not chkAccept10.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub chkAccept11_CheckedChanged(sender As Object, e As EventArgs) Handles chkAccept11.CheckedChanged
        If chkAccept11.Focused Then chkAccept11.Checked = CBool(chkAccept11.Tag)
        chkAccept11.ForeColor = If(chkAccept11.Checked, MF.GetColor(0, 120, 0), Me.ForeColor)
        CheckBox11.ForeColor = If(CheckBox11.Checked And Not chkAccept11.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub chkAccept12_CheckedChanged(sender As Object, e As EventArgs) Handles chkAccept12.CheckedChanged
        If chkAccept12.Focused Then chkAccept12.Checked = CBool(chkAccept12.Tag)
        chkAccept12.ForeColor = If(chkAccept12.Checked, MF.GetColor(0, 120, 0), Me.ForeColor)
        CheckBox12.ForeColor = If(CheckBox12.Checked And Not chkAccept12.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub chkAccept13_CheckedChanged(sender As Object, e As EventArgs) Handles chkAccept13.CheckedChanged
        If chkAccept13.Focused Then chkAccept13.Checked = CBool(chkAccept13.Tag)
        chkAccept13.ForeColor = If(chkAccept13.Checked, MF.GetColor(0, 120, 0), Me.ForeColor)
        CheckBox13.ForeColor = If(CheckBox13.Checked And Not chkAccept13.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub chkAccept14_CheckedChanged(sender As Object, e As EventArgs) Handles chkAccept14.CheckedChanged
        If chkAccept14.Focused Then chkAccept14.Checked = CBool(chkAccept14.Tag)
        chkAccept14.ForeColor = If(chkAccept14.Checked, MF.GetColor(0, 120, 0), Me.ForeColor)
        CheckBox14.ForeColor = If(CheckBox14.Checked And Not chkAccept14.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub chkAccept15_CheckedChanged(sender As Object, e As EventArgs) Handles chkAccept15.CheckedChanged
        If chkAccept15.Focused Then chkAccept15.Checked = CBool(chkAccept15.Tag)
        chkAccept15.ForeColor = If(chkAccept15.Checked, MF.GetColor(0, 120, 0), Me.ForeColor)
        CheckBox15.ForeColor = If(CheckBox15.Checked And Not chkAccept15.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub chkAccept16_CheckedChanged(sender As Object, e As EventArgs) Handles chkAccept16.CheckedChanged
        If chkAccept16.Focused Then chkAccept16.Checked = CBool(chkAccept16.Tag)
        chkAccept16.ForeColor = If(chkAccept16.Checked, MF.GetColor(0, 120, 0), Me.ForeColor)
        CheckBox16.ForeColor = If(CheckBox16.Checked And Not chkAccept16.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub chkAccept17_CheckedChanged(sender As Object, e As EventArgs) Handles chkAccept17.CheckedChanged
        If chkAccept17.Focused Then chkAccept17.Checked = CBool(chkAccept17.Tag)
        chkAccept17.ForeColor = If(chkAccept17.Checked, MF.GetColor(0, 120, 0), Me.ForeColor)
        CheckBox17.ForeColor = If(CheckBox17.Checked And Not chkAccept17.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub chkAccept18_CheckedChanged(sender As Object, e As EventArgs) Handles chkAccept18.CheckedChanged
        If chkAccept18.Focused Then chkAccept18.Checked = CBool(chkAccept18.Tag)
        chkAccept18.ForeColor = If(chkAccept18.Checked, MF.GetColor(0, 120, 0), Me.ForeColor)
        CheckBox18.ForeColor = If(CheckBox18.Checked And Not chkAccept18.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub chkAccept19_CheckedChanged(sender As Object, e As EventArgs) Handles chkAccept19.CheckedChanged
        If chkAccept19.Focused Then chkAccept19.Checked = CBool(chkAccept19.Tag)
        chkAccept19.ForeColor = If(chkAccept19.Checked, MF.GetColor(0, 120, 0), Me.ForeColor)
        CheckBox19.ForeColor = If(CheckBox19.Checked And Not chkAccept19.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub chkAccept20_CheckedChanged(sender As Object, e As EventArgs) Handles chkAccept20.CheckedChanged
        If chkAccept20.Focused Then chkAccept20.Checked = CBool(chkAccept20.Tag)
        chkAccept20.ForeColor = If(chkAccept20.Checked, MF.GetColor(0, 120, 0), Me.ForeColor)
        CheckBox20.ForeColor = If(CheckBox20.Checked And Not chkAccept20.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    ''' <summary>
    ''' The last acceptance handler. It recolours CheckBox21, so renaming either box in the pair
    ''' means changing it here as well.
    ''' </summary>
    Private Sub chkAccept21_CheckedChanged(sender As Object, e As EventArgs) Handles chkAccept21.CheckedChanged
        If chkAccept21.Focused Then chkAccept21.Checked = CBool(chkAccept21.Tag)
        chkAccept21.ForeColor = If(chkAccept21.Checked, MF.GetColor(0, 120, 0), Me.ForeColor)
        CheckBox21.ForeColor = If(CheckBox21.Checked And Not chkAccept21.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
End Class
