' Shows 21 pairs of check boxes, a required box and an acceptance box per pair, as a display whose
' values come from each box's Tag. A change made while a box has focus is put back to CBool of its
' Tag, while a change made by code with focus elsewhere stands, so code that sets Checked has to
' set Tag to match if a later click is to leave the value in place. The required handler gives its
' box the (220, 0, 0) colour when it is required but not accepted, reading the paired acceptance
' box to decide. The acceptance handler gives itself the (0, 120, 0) colour when checked and then
' recolours its required box. Both handlers in a pair compute the required colour from the same
' two values, so the final colour does not depend on which box is loaded first.
Partial Public Class fAttaches
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Keeps required box 1 fixed at the value stored in its Tag, then colours it. Boxes 2 to 21
    ''' repeat this handler with their own pair, so any change here must be copied to all 21.
    ''' </summary>
    Private Sub chkRequire1_CheckedChanged(sender As Object, e As EventArgs) Handles chkRequire1.CheckedChanged
        ' The revert runs only while this box has focus, as after a click or a Space press on it;
        ' code that sets Checked while focus is elsewhere keeps its value. Example: Tag True, a
        ' click makes Checked False, this line sets True and raises the event again, and in that
        ' inner call the assignment leaves the value unchanged, so no third event follows.
        If chkRequire1.Focused Then chkRequire1.Checked = CBool(chkRequire1.Tag)
        ' Red means required but not accepted. This reads chkAccept1 as it stands now. If the
        ' accept box changes later, its own handler redoes this colour. Me.ForeColor is read at
        ' this moment, so a later change to the form's colour does not reach the box until the
        ' next event.
        chkRequire1.ForeColor = If(chkRequire1.Checked And Not chkAccept1.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    ''' <summary>
    ''' Pair 2 follows pair 1 step for step, with every reference changed from 1 to 2; a reference
    ''' left at another number would lock or colour this box from a different pair.
    ''' </summary>
    Private Sub chkRequire2_CheckedChanged(sender As Object, e As EventArgs) Handles chkRequire2.CheckedChanged
        ' CBool turns a Tag of Nothing into False, so a box whose Tag was never set snaps back to
        ' unchecked on a click; a string Tag such as "True" converts, but a string that is not a
        ' boolean makes CBool throw InvalidCastException inside the event.
        If chkRequire2.Focused Then chkRequire2.Checked = CBool(chkRequire2.Tag)
        ' Worked cases: required True with accept False gives (220, 0, 0); required True with
        ' accept True, required False with accept False and required False with accept True all
        ' give Me.ForeColor.
        chkRequire2.ForeColor = If(chkRequire2.Checked And Not chkAccept2.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub chkRequire3_CheckedChanged(sender As Object, e As EventArgs) Handles chkRequire3.CheckedChanged
        ' If code changes Checked but leaves Tag alone, the next click brings back the Tag value,
        ' not the one code set. Example: Tag False, code sets Checked True, a click then unchecks
        ' it and this line keeps it False.
        If chkRequire3.Focused Then chkRequire3.Checked = CBool(chkRequire3.Tag)
        ' Only a checked required box can take the (220, 0, 0) colour; an unchecked one gets the
        ' form colour whatever the acceptance box shows.
        chkRequire3.ForeColor = If(chkRequire3.Checked And Not chkAccept3.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub chkRequire4_CheckedChanged(sender As Object, e As EventArgs) Handles chkRequire4.CheckedChanged
        ' The revert runs before the colour line, so the colour is worked out from the Tag value
        ' and not the clicked one. Example: Tag False, a click checks the box, this line unchecks
        ' it, and the next line sees required False and picks the form colour.
        If chkRequire4.Focused Then chkRequire4.Checked = CBool(chkRequire4.Tag)
        chkRequire4.ForeColor = If(chkRequire4.Checked And Not chkAccept4.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub chkRequire5_CheckedChanged(sender As Object, e As EventArgs) Handles chkRequire5.CheckedChanged
        ' Tabbing to the box and pressing Space also gives it focus, so keyboard toggles are
        ' reverted the same way as mouse clicks.
        If chkRequire5.Focused Then chkRequire5.Checked = CBool(chkRequire5.Tag)
        chkRequire5.ForeColor = If(chkRequire5.Checked And Not chkAccept5.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub chkRequire6_CheckedChanged(sender As Object, e As EventArgs) Handles chkRequire6.CheckedChanged
        ' When the revert raises the inner event, that inner call colours the box first; the outer
        ' call then repeats the same colour from the same inputs, so the box ends with one colour
        ' either way.
        If chkRequire6.Focused Then chkRequire6.Checked = CBool(chkRequire6.Tag)
        chkRequire6.ForeColor = If(chkRequire6.Checked And Not chkAccept6.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub chkRequire7_CheckedChanged(sender As Object, e As EventArgs) Handles chkRequire7.CheckedChanged
        If chkRequire7.Focused Then chkRequire7.Checked = CBool(chkRequire7.Tag)
        chkRequire7.ForeColor = If(chkRequire7.Checked And Not chkAccept7.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub chkRequire8_CheckedChanged(sender As Object, e As EventArgs) Handles chkRequire8.CheckedChanged
        If chkRequire8.Focused Then chkRequire8.Checked = CBool(chkRequire8.Tag)
        chkRequire8.ForeColor = If(chkRequire8.Checked And Not chkAccept8.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub chkRequire9_CheckedChanged(sender As Object, e As EventArgs) Handles chkRequire9.CheckedChanged
        If chkRequire9.Focused Then chkRequire9.Checked = CBool(chkRequire9.Tag)
        chkRequire9.ForeColor = If(chkRequire9.Checked And Not chkAccept9.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub chkRequire10_CheckedChanged(sender As Object, e As EventArgs) Handles chkRequire10.CheckedChanged
        ' A change to Checked made by code while another control has focus skips the revert but
        ' still reaches the colour line, so code can set a required state and get the matching
        ' colour in one step.
        If chkRequire10.Focused Then chkRequire10.Checked = CBool(chkRequire10.Tag)
        chkRequire10.ForeColor = If(chkRequire10.Checked And Not chkAccept10.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub chkRequire11_CheckedChanged(sender As Object, e As EventArgs) Handles chkRequire11.CheckedChanged
        If chkRequire11.Focused Then chkRequire11.Checked = CBool(chkRequire11.Tag)
        chkRequire11.ForeColor = If(chkRequire11.Checked And Not chkAccept11.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub chkRequire12_CheckedChanged(sender As Object, e As EventArgs) Handles chkRequire12.CheckedChanged
        If chkRequire12.Focused Then chkRequire12.Checked = CBool(chkRequire12.Tag)
        chkRequire12.ForeColor = If(chkRequire12.Checked And Not chkAccept12.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub chkRequire13_CheckedChanged(sender As Object, e As EventArgs) Handles chkRequire13.CheckedChanged
        If chkRequire13.Focused Then chkRequire13.Checked = CBool(chkRequire13.Tag)
        chkRequire13.ForeColor = If(chkRequire13.Checked And Not chkAccept13.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub chkRequire14_CheckedChanged(sender As Object, e As EventArgs) Handles chkRequire14.CheckedChanged
        If chkRequire14.Focused Then chkRequire14.Checked = CBool(chkRequire14.Tag)
        chkRequire14.ForeColor = If(chkRequire14.Checked And Not chkAccept14.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub chkRequire15_CheckedChanged(sender As Object, e As EventArgs) Handles chkRequire15.CheckedChanged
        If chkRequire15.Focused Then chkRequire15.Checked = CBool(chkRequire15.Tag)
        chkRequire15.ForeColor = If(chkRequire15.Checked And Not chkAccept15.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub chkRequire16_CheckedChanged(sender As Object, e As EventArgs) Handles chkRequire16.CheckedChanged
        If chkRequire16.Focused Then chkRequire16.Checked = CBool(chkRequire16.Tag)
        chkRequire16.ForeColor = If(chkRequire16.Checked And Not chkAccept16.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub chkRequire17_CheckedChanged(sender As Object, e As EventArgs) Handles chkRequire17.CheckedChanged
        If chkRequire17.Focused Then chkRequire17.Checked = CBool(chkRequire17.Tag)
        chkRequire17.ForeColor = If(chkRequire17.Checked And Not chkAccept17.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub chkRequire18_CheckedChanged(sender As Object, e As EventArgs) Handles chkRequire18.CheckedChanged
        If chkRequire18.Focused Then chkRequire18.Checked = CBool(chkRequire18.Tag)
        chkRequire18.ForeColor = If(chkRequire18.Checked And Not chkAccept18.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub chkRequire19_CheckedChanged(sender As Object, e As EventArgs) Handles chkRequire19.CheckedChanged
        If chkRequire19.Focused Then chkRequire19.Checked = CBool(chkRequire19.Tag)
        chkRequire19.ForeColor = If(chkRequire19.Checked And Not chkAccept19.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub chkRequire20_CheckedChanged(sender As Object, e As EventArgs) Handles chkRequire20.CheckedChanged
        If chkRequire20.Focused Then chkRequire20.Checked = CBool(chkRequire20.Tag)
        chkRequire20.ForeColor = If(chkRequire20.Checked And Not chkAccept20.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub chkRequire21_CheckedChanged(sender As Object, e As EventArgs) Handles chkRequire21.CheckedChanged
        ' Pair 21 is the last required box; its colour input is chkAccept21, whose handler at the
        ' end of the class writes this same expression.
        If chkRequire21.Focused Then chkRequire21.Checked = CBool(chkRequire21.Tag)
        chkRequire21.ForeColor = If(chkRequire21.Checked And Not chkAccept21.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub

    ''' <summary>
    ''' Keeps acceptance box 1 fixed at its Tag value, colours it, and recolours required box 1.
    ''' Boxes 2 to 21 repeat this handler with their own pair.
    ''' </summary>
    Private Sub chkAccept1_CheckedChanged(sender As Object, e As EventArgs) Handles chkAccept1.CheckedChanged
        ' The same undo rule applies as for the required boxes: only changes made while focused go
        ' back to Tag. The inner event this raises does the colouring once more with the same
        ' result.
        If chkAccept1.Focused Then chkAccept1.Checked = CBool(chkAccept1.Tag)
        ' Green marks an accepted document. An unaccepted one takes the form's colour, not red,
        ' because red belongs only on the required box.
        chkAccept1.ForeColor = If(chkAccept1.Checked, MF.GetColor(0, 120, 0), Me.ForeColor)
        ' This must come after the revert above so the required colour uses the final acceptance
        ' state. Without it, required box 1 would keep the red it was given before acceptance was
        ' loaded. Example: required True, then accept set True, so the box turns from red to the
        ' form colour.
        chkRequire1.ForeColor = If(chkRequire1.Checked And Not chkAccept1.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub chkAccept2_CheckedChanged(sender As Object, e As EventArgs) Handles chkAccept2.CheckedChanged
        ' Example: Tag False, a click checks the box, this line unchecks it, and the nested event
        ' colours it with the form colour before the outer call does the same.
        If chkAccept2.Focused Then chkAccept2.Checked = CBool(chkAccept2.Tag)
        ' The acceptance colour depends on this box alone; the required state plays no part, so an
        ' accepted document that is not required still shows the (0, 120, 0) colour.
        chkAccept2.ForeColor = If(chkAccept2.Checked, MF.GetColor(0, 120, 0), Me.ForeColor)
        ' The required box's own event does not fire when only acceptance changes, so without this
        ' line its colour would lag. Example: required True, accept going from True to False turns
        ' the required box from the form colour to (220, 0, 0).
        chkRequire2.ForeColor = If(chkRequire2.Checked And Not chkAccept2.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub chkAccept3_CheckedChanged(sender As Object, e As EventArgs) Handles chkAccept3.CheckedChanged
        If chkAccept3.Focused Then chkAccept3.Checked = CBool(chkAccept3.Tag)
        chkAccept3.ForeColor = If(chkAccept3.Checked, MF.GetColor(0, 120, 0), Me.ForeColor)
        ' If acceptance is loaded before requirement, the required handler reads accept True and
        ' picks the form colour at once; if acceptance comes after, this line corrects the colour,
        ' so both orders end alike.
        chkRequire3.ForeColor = If(chkRequire3.Checked And Not chkAccept3.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub chkAccept4_CheckedChanged(sender As Object, e As EventArgs) Handles chkAccept4.CheckedChanged
        If chkAccept4.Focused Then chkAccept4.Checked = CBool(chkAccept4.Tag)
        chkAccept4.ForeColor = If(chkAccept4.Checked, MF.GetColor(0, 120, 0), Me.ForeColor)
        chkRequire4.ForeColor = If(chkRequire4.Checked And Not chkAccept4.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub chkAccept5_CheckedChanged(sender As Object, e As EventArgs) Handles chkAccept5.CheckedChanged
        If chkAccept5.Focused Then chkAccept5.Checked = CBool(chkAccept5.Tag)
        ' Only ForeColor of chkRequire5 is written here, not Checked, so this line never raises
        ' chkRequire5_CheckedChanged and never runs that box's revert.
        chkAccept5.ForeColor = If(chkAccept5.Checked, MF.GetColor(0, 120, 0), Me.ForeColor)
        chkRequire5.ForeColor = If(chkRequire5.Checked And Not chkAccept5.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub chkAccept6_CheckedChanged(sender As Object, e As EventArgs) Handles chkAccept6.CheckedChanged
        If chkAccept6.Focused Then chkAccept6.Checked = CBool(chkAccept6.Tag)
        chkAccept6.ForeColor = If(chkAccept6.Checked, MF.GetColor(0, 120, 0), Me.ForeColor)
        chkRequire6.ForeColor = If(chkRequire6.Checked And Not chkAccept6.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub chkAccept7_CheckedChanged(sender As Object, e As EventArgs) Handles chkAccept7.CheckedChanged
        If chkAccept7.Focused Then chkAccept7.Checked = CBool(chkAccept7.Tag)
        chkAccept7.ForeColor = If(chkAccept7.Checked, MF.GetColor(0, 120, 0), Me.ForeColor)
        chkRequire7.ForeColor = If(chkRequire7.Checked And Not chkAccept7.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub chkAccept8_CheckedChanged(sender As Object, e As EventArgs) Handles chkAccept8.CheckedChanged
        If chkAccept8.Focused Then chkAccept8.Checked = CBool(chkAccept8.Tag)
        chkAccept8.ForeColor = If(chkAccept8.Checked, MF.GetColor(0, 120, 0), Me.ForeColor)
        chkRequire8.ForeColor = If(chkRequire8.Checked And Not chkAccept8.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub chkAccept9_CheckedChanged(sender As Object, e As EventArgs) Handles chkAccept9.CheckedChanged
        If chkAccept9.Focused Then chkAccept9.Checked = CBool(chkAccept9.Tag)
        chkAccept9.ForeColor = If(chkAccept9.Checked, MF.GetColor(0, 120, 0), Me.ForeColor)
        chkRequire9.ForeColor = If(chkRequire9.Checked And Not chkAccept9.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub chkAccept10_CheckedChanged(sender As Object, e As EventArgs) Handles chkAccept10.CheckedChanged
        If chkAccept10.Focused Then chkAccept10.Checked = CBool(chkAccept10.Tag)
        ' The required colour written here has to match the expression in
        ' chkRequire10_CheckedChanged exactly; if the two differed, the box's colour would depend
        ' on which handler ran last.
        chkAccept10.ForeColor = If(chkAccept10.Checked, MF.GetColor(0, 120, 0), Me.ForeColor)
        chkRequire10.ForeColor = If(chkRequire10.Checked And Not chkAccept10.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub chkAccept11_CheckedChanged(sender As Object, e As EventArgs) Handles chkAccept11.CheckedChanged
        If chkAccept11.Focused Then chkAccept11.Checked = CBool(chkAccept11.Tag)
        chkAccept11.ForeColor = If(chkAccept11.Checked, MF.GetColor(0, 120, 0), Me.ForeColor)
        chkRequire11.ForeColor = If(chkRequire11.Checked And Not chkAccept11.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub chkAccept12_CheckedChanged(sender As Object, e As EventArgs) Handles chkAccept12.CheckedChanged
        If chkAccept12.Focused Then chkAccept12.Checked = CBool(chkAccept12.Tag)
        chkAccept12.ForeColor = If(chkAccept12.Checked, MF.GetColor(0, 120, 0), Me.ForeColor)
        chkRequire12.ForeColor = If(chkRequire12.Checked And Not chkAccept12.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub chkAccept13_CheckedChanged(sender As Object, e As EventArgs) Handles chkAccept13.CheckedChanged
        If chkAccept13.Focused Then chkAccept13.Checked = CBool(chkAccept13.Tag)
        chkAccept13.ForeColor = If(chkAccept13.Checked, MF.GetColor(0, 120, 0), Me.ForeColor)
        chkRequire13.ForeColor = If(chkRequire13.Checked And Not chkAccept13.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub chkAccept14_CheckedChanged(sender As Object, e As EventArgs) Handles chkAccept14.CheckedChanged
        If chkAccept14.Focused Then chkAccept14.Checked = CBool(chkAccept14.Tag)
        chkAccept14.ForeColor = If(chkAccept14.Checked, MF.GetColor(0, 120, 0), Me.ForeColor)
        chkRequire14.ForeColor = If(chkRequire14.Checked And Not chkAccept14.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub chkAccept15_CheckedChanged(sender As Object, e As EventArgs) Handles chkAccept15.CheckedChanged
        If chkAccept15.Focused Then chkAccept15.Checked = CBool(chkAccept15.Tag)
        chkAccept15.ForeColor = If(chkAccept15.Checked, MF.GetColor(0, 120, 0), Me.ForeColor)
        chkRequire15.ForeColor = If(chkRequire15.Checked And Not chkAccept15.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub chkAccept16_CheckedChanged(sender As Object, e As EventArgs) Handles chkAccept16.CheckedChanged
        ' A click on an acceptance box cannot change acceptance, because the revert puts Tag back
        ' before the colour lines run; after a click the colours reflect the Tag value.
        If chkAccept16.Focused Then chkAccept16.Checked = CBool(chkAccept16.Tag)
        chkAccept16.ForeColor = If(chkAccept16.Checked, MF.GetColor(0, 120, 0), Me.ForeColor)
        chkRequire16.ForeColor = If(chkRequire16.Checked And Not chkAccept16.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub chkAccept17_CheckedChanged(sender As Object, e As EventArgs) Handles chkAccept17.CheckedChanged
        If chkAccept17.Focused Then chkAccept17.Checked = CBool(chkAccept17.Tag)
        chkAccept17.ForeColor = If(chkAccept17.Checked, MF.GetColor(0, 120, 0), Me.ForeColor)
        chkRequire17.ForeColor = If(chkRequire17.Checked And Not chkAccept17.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub chkAccept18_CheckedChanged(sender As Object, e As EventArgs) Handles chkAccept18.CheckedChanged
        If chkAccept18.Focused Then chkAccept18.Checked = CBool(chkAccept18.Tag)
        chkAccept18.ForeColor = If(chkAccept18.Checked, MF.GetColor(0, 120, 0), Me.ForeColor)
        chkRequire18.ForeColor = If(chkRequire18.Checked And Not chkAccept18.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub chkAccept19_CheckedChanged(sender As Object, e As EventArgs) Handles chkAccept19.CheckedChanged
        If chkAccept19.Focused Then chkAccept19.Checked = CBool(chkAccept19.Tag)
        chkAccept19.ForeColor = If(chkAccept19.Checked, MF.GetColor(0, 120, 0), Me.ForeColor)
        chkRequire19.ForeColor = If(chkRequire19.Checked And Not chkAccept19.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    Private Sub chkAccept20_CheckedChanged(sender As Object, e As EventArgs) Handles chkAccept20.CheckedChanged
        ' Both colour lines read the final Checked value of chkAccept20, taken after any revert,
        ' so the two boxes of the pair agree with each other.
        If chkAccept20.Focused Then chkAccept20.Checked = CBool(chkAccept20.Tag)
        chkAccept20.ForeColor = If(chkAccept20.Checked, MF.GetColor(0, 120, 0), Me.ForeColor)
        chkRequire20.ForeColor = If(chkRequire20.Checked And Not chkAccept20.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
    ''' <summary>
    ''' The last acceptance handler. It recolours chkRequire21, so renaming either box in the pair
    ''' means changing it here as well.
    ''' </summary>
    Private Sub chkAccept21_CheckedChanged(sender As Object, e As EventArgs) Handles chkAccept21.CheckedChanged
        If chkAccept21.Focused Then chkAccept21.Checked = CBool(chkAccept21.Tag)
        ' Example: Tag True and the box loaded checked give (0, 120, 0); a click unchecks it, the
        ' revert rechecks it, and the colour stays (0, 120, 0).
        chkAccept21.ForeColor = If(chkAccept21.Checked, MF.GetColor(0, 120, 0), Me.ForeColor)
        ' This is one of the two places the pair-21 required colour is written;
        ' chkRequire21_CheckedChanged holds the other copy of the same expression, so both change
        ' together.
        chkRequire21.ForeColor = If(chkRequire21.Checked And Not chkAccept21.Checked, MF.GetColor(220, 0, 0), Me.ForeColor)
    End Sub
End Class
