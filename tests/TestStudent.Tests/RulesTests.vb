''' <summary>
''' Checks the field rules on plain inputs: Cyrillic-only names, username clean-up written into
''' fRegister's box, password matching and length, and reading tab-separated fields.
''' </summary>
Public Class RulesTests
    <Fact>
    Sub MongolianTakesOnlyCyrillicLettersAtLeastTwo()
        Assert.True(MF.CheckMongolian("Бат"))
        Assert.True(MF.CheckMongolian("ӨЛЗИЙ"))
        ' Empty, blank, single-letter, Latin, digit, space and hyphen cases are all refused.
        For Each bad In {"", "  ", "Б", "Bat", "Бат1", "Бат Дорж", "Бат-Эрдэнэ"}
            Assert.False(MF.CheckMongolian(bad), bad)
        Next
    End Sub

    <Fact>
    Sub UsernameIsCleanedIntoTheRegisterBoxAndNeedsFiveCharacters()
        Ui.Run(Sub()
                   ' The cleaned text goes into the register form's username box, so this needs
                   ' Ui.Run for a UI thread and fresh forms.
                   Assert.True(MF.CheckUsername("Бат-Эрдэнэ 1"))
                   Assert.Equal("БатЭрдэнэ1", Forms.fRegister.txtUsername.Text)
                   Assert.True(MF.CheckUsername("Bold_01"))
                   Assert.Equal("Bold01", Forms.fRegister.txtUsername.Text)
                   ' Cleaning leaves "abc1", four characters, which is refused yet still written
                   ' to the box.
                   Assert.False(MF.CheckUsername("ab.c 1"))
                   Assert.Equal("abc1", Forms.fRegister.txtUsername.Text)
               End Sub)
    End Sub

    <Fact>
    Sub PasswordsMustMatchWithoutSpacesAndHaveSixCharacters()
        Dim a As New TextBox With {.Text = "sec ret"}, b As New TextBox With {.Text = "secret "}
        Assert.True(MF.CheckPassword(a, b))
        ' Spaces are removed from both boxes in place before they are compared.
        Assert.Equal({"secret", "secret"}, {a.Text, b.Text})
        b.Text = "secreT"
        ' The comparison is case-sensitive.
        Assert.False(MF.CheckPassword(a, b))
        a.Text = "abcde" : b.Text = "abcde"
        ' Five characters are too few.
        Assert.False(MF.CheckPassword(a, b))
    End Sub

    <Fact>
    Sub TabFieldsAreReadAndCounted()
        Dim line = "a" & vbTab & "b" & vbTab & vbTab & "d"
        ' The line has three tabs, so fields 0 to 3 are a, b, empty and d, and index 4, past the
        ' end, also gives an empty string.
        Assert.Equal({"a", "b", "", "d", ""}, Enumerable.Range(0, 5).Select(Function(i) MF.GetValueOfTab(line, i)))
        Assert.Equal("", MF.GetValueOfTab("", 0))
        Assert.Equal(3, MF.CountOfTab(line))
        Assert.Equal(0, MF.CountOfTab("a"))
        ' Nothing counts as zero tabs rather than failing.
        Assert.Equal(0, MF.CountOfTab(Nothing))
    End Sub
End Class
