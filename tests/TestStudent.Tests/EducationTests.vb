' The main window's pages, the education and experience lists with their
' dialogs, and the diploma check.
Public Class EducationTests
    ''' <summary>
    ''' The message both list tests wait for after Save; the document is read only once it has
    ''' appeared.
    ''' </summary>
    Const Saved = "Мэдээлэл амжилттай шинэчлэгдлээ."
    ''' <summary>
    ''' The stored education and experience strings separate cells with a tab and also put one after
    ''' the last cell, as the expected strings below show.
    ''' </summary>
    Shared ReadOnly T As String = vbTab

    ''' <summary>Answers the next dialog once, outside the timer's tick (a message box opened in it kills Mono's X11).</summary>
    Private Shared Sub Answer(act As Action)
        ' The handler clears itself before doing anything, so only the next dialog is answered and
        ' a message box that act itself opens is left alone; BeginInvoke posts act to the dialog's
        ' own loop, so it runs after the current handler has returned.
        OnDialog = Function(f)
                       OnDialog = Nothing
                       f.BeginInvoke(act)
                       Return True
                   End Function
    End Sub

    ''' <summary>The rows of a list, each as its cells joined by "|".</summary>
    Private Shared Function Rows(lv As ListView) As String()
        ' Only as many subitems as the list has columns are taken, so extra hidden cells are left
        ' out; an empty last cell still leaves a trailing "|", as in the first education row,
        ' which ends in "D19004512|".
        Return lv.Items.Cast(Of ListViewItem).Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Take(lv.Columns.Count).Select(Function(s) s.Text))).ToArray()
    End Function

    ''' <summary>Closes every window and logs in again, so the pages load the stored document anew.</summary>
    Private Shared Sub LogInAgain()
        ' ToList copies the collection first, because disposing a form removes it from OpenForms
        ' and the loop would otherwise change the collection it is walking.
        For Each f In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
        LogIn("bold01", "secret1")
    End Sub

    <Fact>
    Sub PageButtonsShowTheirPages()
        Ui.Run(Sub()
                   LogIn("bold01", "secret1")
                   Dim s = Forms.fStudent
                   ' After login the trainings page is the only control in the panel; Single fails
                   ' if any other page was left beside it.
                   Assert.Same(Forms.fTraining, s.pnlForm.Controls.Cast(Of Control).Single())
                   ' Casting the first pair's form to Form fixes the tuple type of the array
                   ' literal, so the other pairs, each holding a different form type, fit into it.
                   For Each p In {(s.btnGeneral, CType(Forms.fGeneral, Form)), (s.btnEducation, Forms.fEducation), (s.btnExperience, Forms.fExperience),
                                  (s.btnAttaches, Forms.fAttaches), (s.btnTrainings, Forms.fTraining)}
                       p.Item1.PerformClick()
                       Assert.Same(p.Item2, s.pnlForm.Controls.Cast(Of Control).Single())
                       Assert.True(p.Item2.Visible)
                       Assert.Equal(MF.GetColor(160), p.Item1.BackColor)
                   Next
               End Sub)
    End Sub

    <Fact>
    Sub EducationRowsAreAddedEditedDeletedSavedAndShownAgain()
        Ui.Run(Sub()
                   LogIn("bold01", "secret1")
                   Dim f = Forms.fEducation, c = Forms.cEducation
                   Forms.fStudent.btnEducation.PerformClick()
                   ' The list fills after the page is shown, so the test waits for its two seeded
                   ' rows instead of reading them at once.
                   Pump(Function() f.lvEducation.Items.Count = 2)
                   Assert.Equal("1|Шинжлэх Ухаан Технологийн Их Сургууль|2015-09-01|2019-06-15|Барилгын инженер|3.2|D19004512|", Rows(f.lvEducation)(0))

                   ' Answer must be set before the click that opens the dialog. The queued action
                   ' fills every field and presses OK, which adds a third row.
                   Answer(Sub()
                              c.txtName.Text = "МУИС" : c.dteStart.Value = #9/1/2019# : c.dteFinish.Value = #6/1/2021#
                              c.txtProfession.Text = "Менежмент" : c.txtValue.Text = "3.6" : c.txtCode.Text = "M21000111" : c.txtNote.Text = "Магистр"
                              c.btnOk.PerformClick()
                          End Sub)
                   f.btnAdd0.PerformClick()
                   Dim shownCode = ""
                   ' Edit acts on the selected row. Row 1 is the second seeded row, with code
                   ' K15002231, and only its value is changed, to 3.8.
                   f.lvEducation.Items(1).Selected = True
                   Answer(Sub()
                              shownCode = c.txtCode.Text
                              c.txtValue.Text = "3.8" : c.btnOk.PerformClick()
                          End Sub)
                   f.btnEdit0.PerformClick()
                   Assert.Equal("K15002231", shownCode)
                   ' Row 1 is deselected first, so that only the first seeded row is selected when
                   ' Delete runs.
                   f.lvEducation.Items(1).Selected = False
                   f.lvEducation.Items(0).Selected = True
                   f.btnDelete0.PerformClick()

                   f.btnSave.PerformClick()
                   Pump(Function() Messages.Contains(Saved))
                   ' Expected store after the delete: the edited second seeded row, then the added
                   ' row. The dates are given as CStr of a Date, which follows the current
                   ' culture, and each cell is followed by a tab.
                   Dim cells = {"Барилгын Политехник Коллеж", CStr(#9/1/2012#), CStr(#6/10/2015#), "Барилгын техникч", "3.8", "K15002231", "Тусгай мэргэжлийн",
                               "МУИС", CStr(#9/1/2019#), CStr(#6/1/2021#), "Менежмент", "3.6", "M21000111", "Магистр"}
                   Assert.Equal(String.Join(T, cells) & T, Doc("student", "student1")("education"))

                   ' Fresh forms after logging in again show that the rows come back from the
                   ' stored document, numbered 1 and 2 anew, and not from the old list.
                   LogInAgain()
                   Assert.NotSame(f, Forms.fEducation)
                   Pump(Function() Forms.fEducation.lvEducation.Items.Count = 2)
                   Assert.Equal({"1|" & String.Join("|", cells.Take(7)), "2|" & String.Join("|", cells.Skip(7))}, Rows(Forms.fEducation.lvEducation))
               End Sub)
    End Sub

    <Fact>
    Sub ExperienceRowsAreAddedEditedDeletedSavedAndShownAgain()
        Ui.Run(Sub()
                   LogIn("bold01", "secret1")
                   Dim f = Forms.fExperience, c = Forms.cExperience
                   Forms.fStudent.btnExperience.PerformClick()
                   Pump(Function() f.lvExperience.Items.Count = 2)
                   Assert.Equal("1|Дархан Констракшн ХХК|Инженер|2019-08-01|2021-12-31|Шилжсэн", Rows(f.lvExperience)(0))
                   ' A stored row has the cells of a row that the dialog adds, no more.
                   Assert.Equal(6, f.lvExperience.Items(0).SubItems.Count)
                   ' The confirmed box, clicked (so it has the focus), still follows the record.
                   f.chkAccept0.Focus()
                   Assert.True(f.chkAccept0.Focused AndAlso f.chkAccept0.Checked)
                   ' The store write is not awaited; Pump polls until the change reaches the box.
                   FS.db.Collection("student").Document("student1").UpdateAsync("requireExp", False)
                   Pump(Function() Not f.chkAccept0.Checked)

                   Answer(Sub()
                              c.txtName.Text = "Эрдэнэт Үйлдвэр" : c.txtPosition.Text = "Зөвлөх"
                              ' An empty reason is allowed and is stored as an empty last cell of
                              ' the row.
                              c.dteStart.Value = #1/5/2023# : c.dteFinish.Value = #3/1/2024# : c.txtReason.Text = ""
                              c.btnOk.PerformClick()
                          End Sub)
                   f.btnAdd0.PerformClick()
                   Dim shownPosition = ""
                   f.lvExperience.Items(1).Selected = True
                   Answer(Sub()
                              shownPosition = c.txtPosition.Text
                              c.txtPosition.Text = "Ерөнхий инженер" : c.btnOk.PerformClick()
                          End Sub)
                   f.btnEdit0.PerformClick()
                   Assert.Equal("Төслийн инженер", shownPosition)
                   f.lvExperience.Items(1).Selected = False
                   f.lvExperience.Items(0).Selected = True
                   f.btnDelete0.PerformClick()

                   f.btnSave.PerformClick()
                   Pump(Function() Messages.Contains(Saved))
                   ' Five cells per experience row, against seven for an education row. The added
                   ' row ends in an empty reason, so the string ends in two tabs.
                   Dim cells = {"Улаанбаатар Төсөл ХХК", "Ерөнхий инженер", CStr(#1/10/2022#), CStr(#12/30/2022#), "Гэрээ дууссан",
                               "Эрдэнэт Үйлдвэр", "Зөвлөх", CStr(#1/5/2023#), CStr(#3/1/2024#), ""}
                   Assert.Equal(String.Join(T, cells) & T, Doc("student", "student1")("experience"))

                   LogInAgain()
                   Assert.NotSame(f, Forms.fExperience)
                   Pump(Function() Forms.fExperience.lvExperience.Items.Count = 2)
                   Assert.Equal({"1|" & String.Join("|", cells.Take(5)), "2|" & String.Join("|", cells.Skip(5))}, Rows(Forms.fExperience.lvExperience))
               End Sub)
    End Sub

    <Fact>
    Sub DialogsRefuseMissingNamesAndCancelChangesNothing()
        Ui.Run(Sub()
                   LogIn("bold01", "secret1")
                   Dim e = Forms.fEducation, ce = Forms.cEducation, x = Forms.fExperience, cx = Forms.cExperience
                   Pump(Function() e.lvEducation.Items.Count = 2 AndAlso x.lvExperience.Items.Count = 2)
                   Answer(Sub()
                              ' OK on an empty education dialog raises its message and leaves the
                              ' dialog open, so the Cancel after it is still reached and closes
                              ' it.
                              ce.btnOk.PerformClick()
                              ce.btnCancel.PerformClick()
                          End Sub)
                   e.btnAdd0.PerformClick()
                   Answer(Sub()
                              ' Each experience OK lacks one required field, so each gives its own
                              ' message; Cancel then closes the dialog.
                              cx.txtName.Text = "" : cx.txtPosition.Text = "Инженер" : cx.btnOk.PerformClick()
                              cx.txtName.Text = "ХХК" : cx.txtPosition.Text = "" : cx.btnOk.PerformClick()
                              cx.btnCancel.PerformClick()
                          End Sub)
                   x.btnAdd0.PerformClick()
                   ' Visibility is read before Dispose, since disposing would hide the dialogs and
                   ' mask a dialog that stayed open.
                   Dim stillOpen = ce.Visible OrElse cx.Visible
                   ' A message box they own, left to the finalizer, would crash the runner.
                   ce.Dispose() : cx.Dispose()
                   Assert.False(stillOpen)
                   ' Exactly three messages, one for each refused OK and in that order; the Cancel
                   ' clicks add none.
                   Assert.Equal({"Сургуулийн нэрийг оруулна уу", "Байгууллагын нэрийг оруулна уу", "Албан тушаалын нэрийг оруулна уу"}, Messages)
                   ' Edit and delete with no row selected do nothing.
                   x.btnEdit0.PerformClick()
                   x.btnDelete0.PerformClick()
                   ' Neither the refused OKs, the Cancels nor the edit and delete with nothing
                   ' selected changed either list.
                   Assert.Equal(2, e.lvEducation.Items.Count)
                   Assert.Equal(2, x.lvExperience.Items.Count)
               End Sub)
    End Sub

    <Fact>
    Sub DiplomaCheckShowsEachFoundRecordOrNotFound()
        Ui.Run(Sub()
                   LogIn("bold01", "secret1")
                   Dim f = Forms.fEducation
                   ' The general page's name must be loaded too. The answer pairs the found
                   ' record's value with the student's own, as in "Болд / Болд" here and "Сараа /
                   ' Болд" for the second record.
                   Pump(Function() f.txtDiplom.Text = "D19004512" AndAlso Forms.fGeneral.txtName.Text = "Болд")
                   f.btnCheck.PerformClick()
                   Pump(Function() Messages.Count = 1)
                   ' Each line of the message is a label, one or two tabs, then the value, and
                   ' blank lines separate the lines; shorter labels get two tabs.
                   Assert.StartsWith("Сургууль: " & T & "Шинжлэх Ухаан Технологийн Их Сургууль" & vbNewLine & vbNewLine & "Он: " & T & T & "2019", Messages(0))
                   Assert.Contains("Нэр: " & T & T & "Болд / Болд", Messages(0))
                   ' The second record of the same document; the case of the number does not matter.
                   f.txtDiplom.Text = "d19004513"
                   f.btnCheck.PerformClick()
                   Pump(Function() Messages.Count = 2)
                   Assert.Contains("Нэр: " & T & T & "Сараа / Болд", Messages(1))
                   Assert.Contains("Мэргэжил: " & T & "Архитектор / Барилгын инженер", Messages(1))
                   ' A text that is not a diploma number finds nothing and gives a single fixed
                   ' message.
                   f.txtDiplom.Text = "Барилгын инженер"
                   f.btnCheck.PerformClick()
                   Pump(Function() Messages.Count = 3)
                   Assert.Equal("Мэдээлэл олдсонгүй.", Messages(2))
               End Sub)
    End Sub
End Class
