' Helpers for a Windows Forms program: text checks for registration input, loading images into
' picture boxes, opaque colours, and many routines that treat one string as a list of
' tab-separated fields. The field routines build on RemoveTab and GetValueOfTab: field n is
' reached by dropping n leading fields and then cutting at the next tab, and the insert, change
' and remove routines rebuild a line from those pieces. SetListViewData and GetListViewValues move
' data between such a string and ListView rows. The number formatters lean on implicit late-bound
' conversions between String and Double. One shared Random serves GetRandom, and CheckUsername
' writes its cleaned result into fRegister.txtUsername.
Imports System.Drawing
Imports System.Linq
Imports System.Windows.Forms

Module MF
    ''' <summary>
    ''' One module-wide instance, so every GetRandom call draws from the same sequence.
    ''' </summary>
    Public Generator As Random = New Random()
    ''' <summary>
    ''' Returns True only when the text has at least two characters, is not all spaces, and every
    ''' character, once lowercased, is one of the listed Cyrillic letters. Each Replace deletes one
    ''' allowed letter, so anything left over is disallowed. Example: "Бат" becomes "бат" and then
    ''' "", giving True, while "Bat" keeps its Latin letters and gives False.
    ''' </summary>
    Public Function CheckMongolian(_text As String) As Boolean
        If _text.Replace(" ", "") = "" Then Return False
        If _text.Count < 2 Then Return False
        _text = _text.ToLower
        _text = _text.Replace("а", "")
        _text = _text.Replace("б", "")
        _text = _text.Replace("в", "")
        _text = _text.Replace("г", "")
        _text = _text.Replace("д", "")
        _text = _text.Replace("е", "")
        _text = _text.Replace("ё", "")
        _text = _text.Replace("ж", "")
        _text = _text.Replace("з", "")
        _text = _text.Replace("и", "")
        _text = _text.Replace("й", "")
        _text = _text.Replace("к", "")
        _text = _text.Replace("л", "")
        _text = _text.Replace("м", "")
        _text = _text.Replace("н", "")
        _text = _text.Replace("о", "")
        _text = _text.Replace("ө", "")
        _text = _text.Replace("п", "")
        _text = _text.Replace("р", "")
        _text = _text.Replace("с", "")
        _text = _text.Replace("т", "")
        _text = _text.Replace("у", "")
        _text = _text.Replace("ү", "")
        _text = _text.Replace("ф", "")
        _text = _text.Replace("х", "")
        _text = _text.Replace("ц", "")
        _text = _text.Replace("ч", "")
        _text = _text.Replace("ш", "")
        _text = _text.Replace("щ", "")
        _text = _text.Replace("ъ", "")
        _text = _text.Replace("ы", "")
        _text = _text.Replace("ь", "")
        _text = _text.Replace("э", "")
        _text = _text.Replace("ю", "")
        _text = _text.Replace("я", "")
        ' Interior spaces are never removed, so "Бат Бат" fails here.
        Return _text.Count = 0
    End Function
    ''' <summary>
    ''' Keeps only the listed Cyrillic letters, Latin a–z and digits, shows the result in
    ''' fRegister.txtUsername whatever the outcome, and accepts it when it has at least five
    ''' characters. Example: "Bat_01!" leaves "_!" in _text after the deletions, so _rv becomes
    ''' "Bat01" (5 characters) and the result is True.
    ''' </summary>
    Public Function CheckUsername(_text As String, Optional _rv As String = "") As Boolean
        _text = _text.Replace(" ", "")
        ' Copied before ToLower, so the cleaned name keeps the user's original case.
        _rv = _text
        _text = _text.ToLower
        _text = _text.Replace("а", "")
        _text = _text.Replace("б", "")
        _text = _text.Replace("в", "")
        _text = _text.Replace("г", "")
        _text = _text.Replace("д", "")
        _text = _text.Replace("е", "")
        _text = _text.Replace("ё", "")
        _text = _text.Replace("ж", "")
        _text = _text.Replace("з", "")
        _text = _text.Replace("и", "")
        _text = _text.Replace("й", "")
        _text = _text.Replace("к", "")
        _text = _text.Replace("л", "")
        _text = _text.Replace("м", "")
        _text = _text.Replace("н", "")
        _text = _text.Replace("о", "")
        _text = _text.Replace("ө", "")
        _text = _text.Replace("п", "")
        _text = _text.Replace("р", "")
        _text = _text.Replace("с", "")
        _text = _text.Replace("т", "")
        _text = _text.Replace("у", "")
        _text = _text.Replace("ү", "")
        _text = _text.Replace("ф", "")
        _text = _text.Replace("х", "")
        _text = _text.Replace("ц", "")
        _text = _text.Replace("ч", "")
        _text = _text.Replace("ш", "")
        _text = _text.Replace("щ", "")
        _text = _text.Replace("ъ", "")
        _text = _text.Replace("ы", "")
        _text = _text.Replace("ь", "")
        _text = _text.Replace("э", "")
        _text = _text.Replace("ю", "")
        _text = _text.Replace("я", "")
        _text = _text.Replace("a", "")
        _text = _text.Replace("b", "")
        _text = _text.Replace("c", "")
        _text = _text.Replace("d", "")
        _text = _text.Replace("e", "")
        _text = _text.Replace("f", "")
        _text = _text.Replace("g", "")
        _text = _text.Replace("h", "")
        _text = _text.Replace("i", "")
        _text = _text.Replace("j", "")
        _text = _text.Replace("k", "")
        _text = _text.Replace("l", "")
        _text = _text.Replace("m", "")
        _text = _text.Replace("n", "")
        _text = _text.Replace("o", "")
        _text = _text.Replace("p", "")
        _text = _text.Replace("q", "")
        _text = _text.Replace("r", "")
        _text = _text.Replace("s", "")
        _text = _text.Replace("t", "")
        _text = _text.Replace("u", "")
        _text = _text.Replace("v", "")
        _text = _text.Replace("w", "")
        _text = _text.Replace("x", "")
        _text = _text.Replace("y", "")
        _text = _text.Replace("z", "")
        _text = _text.Replace("0", "")
        _text = _text.Replace("1", "")
        _text = _text.Replace("2", "")
        _text = _text.Replace("3", "")
        _text = _text.Replace("4", "")
        _text = _text.Replace("5", "")
        _text = _text.Replace("6", "")
        _text = _text.Replace("7", "")
        _text = _text.Replace("8", "")
        _text = _text.Replace("9", "")
        ' _text now holds only disallowed characters. Repeats are harmless, because Replace
        ' removes every occurrence at the first pass.
        For i As Integer = 0 To _text.Count - 1
            _rv = _rv.Replace(_text.Substring(i, 1), "")
        Next
        fRegister.txtUsername.Text = _rv
        Return _rv.Count > 4
    End Function
    ''' <summary>
    ''' Strips spaces from both boxes in place, so the user sees the trimmed text. Passes only when
    ''' the two match and have at least six characters. Example: "abc 123" and "abc123" both become
    ''' "abc123" and pass.
    ''' </summary>
    Public Function CheckPassword(_txt1 As TextBox, _txt2 As TextBox) As Boolean
        _txt1.Text = _txt1.Text.Replace(" ", "")
        _txt2.Text = _txt2.Text.Replace(" ", "")
        If _txt1.Text <> _txt2.Text Then Return False
        If _txt1.Text.Count < 6 Then Return False
        Return True
    End Function
    ''' <summary>
    ''' In VB, comparing a String to Nothing is also true for "", so both give "". Otherwise returns
    ''' the text after the last directory separator, or the whole string when there is none.
    ''' </summary>
    Public Function GetFileName(ByVal _fullName As String) As String
        If _fullName = Nothing Then Return ""
        If _fullName.Contains(IO.Path.DirectorySeparatorChar) = True Then
            Return _fullName.Substring(_fullName.LastIndexOf(IO.Path.DirectorySeparatorChar) + 1)
        Else
            Return _fullName
        End If
    End Function
    ''' <summary>
    ''' Loads a file, shrinks it to fit the box while keeping its aspect ratio, shows it and
    ''' disposes the previous image. When _save is set, it writes the shrunk copy back over the same
    ''' file. Returns the path it was given.
    ''' </summary>
    Public Function SetImage(_file As String, _pic As PictureBox, _save As Boolean) As String
        Dim img As Bitmap = Bitmap.FromFile(_file)
        ' The pixel-by-pixel copy lets the loaded image be disposed, which releases the file that
        ' Bitmap.FromFile keeps locked, so the Save below can write to the same path.
        Dim tempImg As New Bitmap(img.Width, img.Height)
        For x As Integer = 0 To img.Width - 1
            For y As Integer = 0 To img.Height - 1
                tempImg.SetPixel(x, y, img.GetPixel(x, y))
            Next
        Next
        img.Dispose()
        Dim sized As Bitmap = ChangeSize(tempImg, _pic)
        ' ChangeSize returns its input unchanged when no shrinking is needed. Disposing in that
        ' case would destroy the image that is about to be shown.
        If sized IsNot tempImg Then tempImg.Dispose()
        tempImg = sized
        ' Centres an image that fits inside the box and zooms any that does not.
        If tempImg.Width <= _pic.Width And tempImg.Height <= _pic.Height Then
            _pic.SizeMode = PictureBoxSizeMode.CenterImage
        Else
            _pic.SizeMode = PictureBoxSizeMode.Zoom
        End If
        If _pic.Image IsNot Nothing Then _pic.Image.Dispose()
        _pic.Image = tempImg
        If _save = True Then tempImg.Save(_file)
        Return _file
    End Function
    ''' <summary>
    ''' Shrinks, never enlarges, so that both sides fit the box. The Double sizes are narrowed to
    ''' Integer by rounding.
    ''' </summary>
    Private Function ChangeSize(_source As Bitmap, _pic As PictureBox) As Bitmap
        If _source.Width > _pic.Width Or _source.Height > _pic.Height Then
            If _source.Width > _pic.Width And _source.Height > _pic.Height Then
                ' The smaller of the two ratios decides which side to fit. Example: a 400x300
                ' image in a 200x200 box gives ratios 0.5 (width) and 0.667 (height), so the width
                ' governs and the result is 200x150.
                If (_pic.Width / _source.Width > _pic.Height / _source.Height) Then
                    Return New Bitmap(_source, New Size(_source.Width * (_pic.Height / _source.Height), _pic.Height))
                Else
                    Return New Bitmap(_source, New Size(_pic.Width, _source.Height * (_pic.Width / _source.Width)))
                End If
            ElseIf _source.Width > _pic.Width Then
                ' Only the width overflows. Example: 300x100 in a 200x200 box gives 200x67.
                Return New Bitmap(_source, New Size(_pic.Width, _source.Height * (_pic.Width / _source.Width)))
            Else
                Return New Bitmap(_source, New Size(_source.Width * (_pic.Height / _source.Height), _pic.Height))
            End If
        Else
            Return _source
        End If
    End Function
    ''' <summary>
    ''' A grey with equal red, green and blue. FromArgb throws for values outside 0–255.
    ''' </summary>
    Public Function GetColor(_code As Integer) As System.Drawing.Color
        Return Drawing.Color.FromArgb(255, _code, _code, _code)
    End Function
    Public Function GetColor(_r As Integer, _g As Integer, _b As Integer) As System.Drawing.Color
        Return Drawing.Color.FromArgb(255, _r, _g, _b)
    End Function
    ''' <summary>
    ''' Clears the list and builds one row per _column fields. The first cell is a 1-based row
    ''' number, followed by five subitems always and a sixth and seventh only when _column is larger
    ''' than 5 or 6. The loop bound counts tabs, which matches GetListViewValues output, where every
    ''' field ends with a tab. Example: 10 fields with 10 tabs and _column 5 give two rows. Missing
    ''' fields read as "".
    ''' </summary>
    Public Sub SetListViewData(_lv As ListView, _data As String, _column As Integer)
        _lv.Items.Clear()
        If _data = "" Then Exit Sub
        For i As Integer = 0 To CountOfTab(_data) - 1 Step _column
            _lv.Items.Add(_lv.Items.Count + 1)
            _lv.Items(_lv.Items.Count - 1).SubItems.Add(GetValueOfTab(_data, i + 0))
            _lv.Items(_lv.Items.Count - 1).SubItems.Add(GetValueOfTab(_data, i + 1))
            _lv.Items(_lv.Items.Count - 1).SubItems.Add(GetValueOfTab(_data, i + 2))
            _lv.Items(_lv.Items.Count - 1).SubItems.Add(GetValueOfTab(_data, i + 3))
            _lv.Items(_lv.Items.Count - 1).SubItems.Add(GetValueOfTab(_data, i + 4))
            If _column > 5 Then _lv.Items(_lv.Items.Count - 1).SubItems.Add(GetValueOfTab(_data, i + 5))
            If _column > 6 Then _lv.Items(_lv.Items.Count - 1).SubItems.Add(GetValueOfTab(_data, i + 6))
        Next
    End Sub
    ''' <summary>
    ''' The reverse of SetListViewData: appends every subitem except column 0 (the row number) to
    ''' _rv, each followed by a tab. Tabs inside a cell become spaces so they cannot split a field.
    ''' An empty list returns "" and ignores _rv.
    ''' </summary>
    Public Function GetListViewValues(_lv As ListView, _rv As String) As String
        If _lv.Items.Count = 0 Then Return ""
        For i As Integer = 0 To _lv.Items.Count - 1
            For c As Integer = 1 To _lv.Columns.Count - 1
                _rv = _rv & _lv.Items(i).SubItems(c).Text.Replace(ControlChars.Tab, " ") & ControlChars.Tab
            Next
        Next
        Return _rv
    End Function
    ''' <summary>
    ''' Returns the text before the first space, or the whole text when it has no space.
    ''' </summary>
    Public Function GetDate(_date As String) As String
        If _date.Contains(" ") = True Then
            Return _date.Substring(0, _date.IndexOf(" "))
        Else
            Return _date
        End If
    End Function
    ''' <summary>
    ''' Walks backwards so that RemoveAt does not shift columns still to be checked. Indexes 0 and 1
    ''' are never removed.
    ''' </summary>
    Public Sub RemoveUnnecessaryColumns(_lv As ListView)
        For i As Integer = _lv.Columns.Count - 1 To 2 Step -1
            If _lv.Columns(i).Text.StartsWith("Column") = True Then _lv.Columns.RemoveAt(i)
        Next
    End Sub
    ''' <summary>
    ''' Finds the key's position and takes the value at that position; a Dictionary enumerates Keys
    ''' and Values in matching order. A missing key gives IndexOf -1, for which ElementAtOrDefault
    ''' returns Nothing.
    ''' </summary>
    Public Function GetMapValue(_map As Dictionary(Of String, Object), _field As String) As Object
        Return _map.Values.ElementAtOrDefault(_map.Keys.ToList.IndexOf(_field))
    End Function
    ''' <summary>
    ''' Zero-based field lookup. Example: for "a&lt;tab&gt;b&lt;tab&gt;c" with n = 1, one RemoveTab
    ''' leaves "b&lt;tab&gt;c", which is cut to "b". An n past the last field gives "".
    ''' </summary>
    Public Function GetValueOfTab(_text As String, _n As Integer) As String
        If _text = "" Then Return ""
        For i As Integer = 0 To _n - 1
            _text = RemoveTab(_text)
        Next
        If _text.Contains(ControlChars.Tab) = True Then
            Return _text.Substring(0, _text.IndexOf(ControlChars.Tab))
        Else
            Return _text
        End If
    End Function
    ''' <summary>
    ''' Parses field n (0 when it is not numeric), rounds it through AutoDigit and converts the
    ''' resulting text back to Double.
    ''' </summary>
    Public Function GetValueOfTabAutoDigit(_text As String, _n As Integer) As Double
        Return AutoDigit(StringToDouble(GetValueOfTab(_text, _n)), True)
    End Function
    Public Function GetNumberOfTab(_text As String, _n As Integer) As Double
        Return StringToDouble(GetValueOfTab(_text, _n))
    End Function
    ''' <summary>
    ''' The tab count, which is one less than the field count when there is no trailing tab. Nothing
    ''' makes LINQ throw, and the catch turns that into 0.
    ''' </summary>
    Public Function CountOfTab(_text As String) As Integer
        Try
            Return _text.Count(Function(c) CStr(c) = ControlChars.Tab)
        Catch ex As Exception
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Drops the first field and its tab. A line without a tab is a single last field, so it gives
    ''' "".
    ''' </summary>
    Public Function RemoveTab(_currentRow As String) As String
        If _currentRow.Contains(ControlChars.Tab) = True Then
            Return _currentRow.Substring(_currentRow.IndexOf(ControlChars.Tab) + 1)
        Else
            Return ""
        End If
    End Function
    Public Function RemoveTab(_text As String, _count As Integer) As String
        For i As Integer = 0 To _count - 1
            _text = RemoveTab(_text)
        Next
        Return _text
    End Function
    ''' <summary>
    ''' Copies the fields before _changeIndex onto _rv, then puts _newValue in place of that field.
    ''' Example: "a&lt;tab&gt;b&lt;tab&gt;c", index 1, "X" gives "a&lt;tab&gt;X&lt;tab&gt;c". An
    ''' index past the end pads with empty fields: "a", index 2 gives "a&lt;tab&gt;&lt;tab&gt;X".
    ''' </summary>
    Public Function ChangeTabAt(_line As String, _changeIndex As Integer, _newValue As String, _rv As String) As String
        If _changeIndex < 0 Then Return _line
        For i As Integer = 0 To _changeIndex - 1
            _rv = _rv & GetValueOfTab(_line, 0) & ControlChars.Tab
            _line = RemoveTab(_line)
        Next
        Return _rv & _newValue & If(_line.Contains(ControlChars.Tab) = True, ControlChars.Tab & RemoveTab(_line), "")
    End Function
    ''' <summary>
    ''' Inserts a new field before position _insertIndex, and any index below 1 puts it at the
    ''' front. _count tracks the tabs left: for "a&lt;tab&gt;b", index 1 leaves 0, giving
    ''' "a&lt;tab&gt;X&lt;tab&gt;b". Index 2 drives it to -1, so X is appended as
    ''' "a&lt;tab&gt;b&lt;tab&gt;X".
    ''' </summary>
    Public Function InsertTabAt(_line As String, _insertIndex As Integer, _insertValue As String, _rv As String, _count As Integer) As String
        If _insertIndex < 1 Then Return _insertValue & ControlChars.Tab & _line
        _count = CountOfTab(_line)
        For i As Integer = 0 To _insertIndex - 1
            _rv = _rv & GetValueOfTab(_line, 0) & ControlChars.Tab
            _line = RemoveTab(_line)
            _count -= 1
        Next
        Return _rv & _insertValue & If(_count >= 0, ControlChars.Tab & _line, "")
    End Function
    ''' <summary>
    ''' Deletes one field. An index above the tab count returns the line unchanged. Example:
    ''' removing 1 from "a&lt;tab&gt;b&lt;tab&gt;c" gives "a&lt;tab&gt;c".
    ''' </summary>
    Public Function RemoveTabAt(_line As String, _removeIndex As Integer, ByVal _rv As String, _count As Integer) As String
        If _removeIndex < 0 Then Return _line
        If _removeIndex = 0 Then Return RemoveTab(_line)
        _count = CountOfTab(_line)
        If _count < _removeIndex Then Return _line
        For i As Integer = 0 To _removeIndex - 1
            _rv = _rv & GetValueOfTab(_line, 0) & ControlChars.Tab
            _line = RemoveTab(_line)
            _count -= 1
        Next
        ' The removed field was the last one, so the copied prefix's trailing tab is cut: removing
        ' 2 from "a<tab>b<tab>c" gives "a<tab>b".
        If _count <= 0 Then Return _rv.Substring(0, _rv.Count - 1)
        Return _rv & RemoveTab(_line)
    End Function
    Public Function ContainsTab(_line As String, _value As String) As Boolean
        If _line = "" Then Return False
        ' Runs to CountOfTab inclusive so the final field is checked. The match ignores case.
        For i As Integer = 0 To CountOfTab(_line)
            If GetValueOfTab(_line, i).ToLower = _value.ToLower Then Return True
        Next
        Return False
    End Function
    ''' <summary>
    ''' Same case-insensitive scan as ContainsTab, but returns the field index, or -1 when the value
    ''' is absent or the line is empty.
    ''' </summary>
    Public Function IndexOfTab(_line As String, _value As String) As Integer
        If _line = "" Then Return -1
        For i As Integer = 0 To CountOfTab(_line)
            If GetValueOfTab(_line, i).ToLower = _value.ToLower Then Return i
        Next
        Return -1
    End Function
    Public Function AddToTab(_line As String, _add As String) As String
        ' No separator before the first field. An empty _add on a non-empty line still adds a tab,
        ' which makes an empty last field.
        Return _line & If(_line = "", "", ControlChars.Tab) & _add
    End Function
    ''' <summary>
    ''' Repeatedly strips a trailing separator: "a&lt;tab&gt;&lt;tab&gt;" with a tab gives "a".
    ''' </summary>
    Public Function RemoveEmptyItems(_line As String, _join As String) As String
        Do While _line.EndsWith(_join) = True
            _line = _line.Substring(0, _line.Count - _join.Count)
        Loop
        Return _line
    End Function
    Public Function GetRandom(_min As Integer, _max As Integer) As Integer
        ' The upper bound is exclusive, so GetRandom(1, 6) yields 1 to 5.
        Return Generator.Next(_min, _max)
    End Function
    ''' <summary>
    ''' CDbl follows the current culture. Empty or non-numeric text gives 0 instead of throwing.
    ''' </summary>
    Public Function StringToDouble(ByVal _text As String) As Double
        Try
            Return CDbl(_text)
        Catch ex As Exception
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' _value arrives as text and is converted implicitly for each comparison and product. For
    ''' magnitudes below 1, it keeps one decimal when that is exact and otherwise rounds to two: 0.5
    ''' gives 0.5 and 0.123 gives 0.12. CInt rounds halves to even, so 0.125 gives 0.12. Larger
    ''' values use group separators and up to two decimals, so 1234.567 gives "1,234.57" under a
    ''' culture that uses "," and ".".
    ''' </summary>
    Public Function AutoDigit(_value As String, _isNumeric As Boolean) As String
        If _isNumeric = False Then Return 0
        If -1 < _value And _value < 1 Then
            If (_value * 10 = CInt(_value * 10)) Then
                Return CInt(_value * 10) / 10
            Else
                Return CInt(_value * 100) / 100
            End If
        Else
            Return (_value * 1).ToString("###,###,###,###,###,###,###.##")
        End If
    End Function
    Public Function AutoDigitCode(_value As Double) As String
        ' Example: 1234.5 becomes "1,234.5" and then "1234_5".
        Return AutoDigit(_value, True).Replace(",", "").Replace(".", "_")
    End Function
    ''' <summary>
    ''' Formats to 0 or 1 decimal places as asked, and any other count falls through to two places.
    ''' Values that would round to zero return "0".
    ''' </summary>
    Public Function Digit(_value As String, _count As Integer, _isNumeric As Boolean) As String
        If _isNumeric = False Then Return 0
        If _value = 0 Then Return 0
        Select Case _count
            Case 0
                ' With only "#" placeholders, a value that rounds to zero formats as "", so "0" is
                ' returned instead.
                If (-0.5 < _value * 1 And _value * 1 < 0.5) Then
                    Return 0
                Else
                    Return (_value * 1).ToString("###,###,###,###,###,###,###")
                End If
            Case 1
                If (-0.05 < _value * 1 And _value * 1 < 0.05) Then
                    Return 0
                Else
                    _value = (_value * 1).ToString("###,###,###,###,###,###,###.#")
                    ' The "#" pattern omits the leading zero (0.3 gives ".3") and the decimal
                    ' point for whole numbers (3 gives "3"), so both are restored here.
                    If _value.StartsWith(".") Then
                        Return "0" & _value
                    ElseIf _value.StartsWith("-.") Then
                        Return "-0" & _value.Substring(1)
                    ElseIf _value.Contains(".") Then
                        Return _value
                    Else
                        Return _value & ".0"
                    End If
                End If
        End Select
        ' Reached for every count other than 0 and 1. Example: 3.5 formats as "3.5", where "." is
        ' second to last, so it is padded to "3.50", while 1234 becomes "1,234.00".
        If (-0.005 < _value * 1 And _value * 1 < 0.005) Then
            Return 0
        Else
            _value = (_value * 1).ToString("###,###,###,###,###,###,###.##")
            If _value.StartsWith(".") Then _value = "0" & _value
            If _value.StartsWith("-.") Then _value = "-0" & _value.Substring(1)
            If _value.Contains(".") = False Then
                Return _value & ".00"
            Else
                If _value.IndexOf(".") = _value.Count - 2 Then
                    Return _value & "0"
                Else
                    Return _value
                End If
            End If
        End If
    End Function
    ''' <summary>
    ''' No integer conversion happens: it returns the text unchanged when flagged numeric, and "0"
    ''' otherwise.
    ''' </summary>
    Public Function StringToInt(_text As String, _isNumeric As Boolean) As String
        If _isNumeric = True Then Return _text
        Return 0
    End Function
End Module
