' Loads a log file into lstOriginal as lowercased, numbered lines and then filters those lines in
' three chained stages. The filter file picked in cb1 fills lstCB1Result from lstOriginal, the
' file picked in cb2 fills lstCB2Result from lstCB1Result, and the keyword typed in txtKeyWord
' fills lstQuick from lstOriginal. Each stage either appends the lines that match (the Do_*
' routines) or copies its source and removes the lines that match (the Do_*_Exc_* routines),
' testing StartsWith, Contains or EndsWith after dropping the six-character number prefix. Filter
' values come from the keys 1 to 50 under a section named after the test, read through
' GetINIValue. CountLinesSub has to run before any filter, and FillCombos has to run before
' ResetValues. All state is shared through module fields and the form's controls, and the work
' runs on the calling thread, with Refresh calls repainting progress as it goes.
Imports System.IO
Imports System.Text.RegularExpressions


Module Module1

    ''' <summary>
    ''' Path of the log being filtered. CountLinesSub opens it twice and Do_cb1_Endswith opens it on
    ''' each pass. ResetValues sets it to Nothing, so a new path must be set before CountLinesSub
    ''' runs again.
    ''' </summary>
    Friend LogFile As String
    ''' <summary>
    ''' CountLinesSub declares a local with this name, so the count it computes goes to the labels
    ''' and is not stored in this field.
    ''' </summary>
    Friend NoOfLines As Integer
    ''' <summary>
    ''' Holds the whole text of LogFile as last read by CountLinesSub, which counts its line feeds.
    ''' </summary>
    Friend strContents As String
    ''' <summary>
    ''' Reader shared by CountLinesSub and Do_cb1_Endswith. Each of them opens a new reader over
    ''' LogFile and stores it here, replacing the previous one.
    ''' </summary>
    Friend objReader As StreamReader
    ''' <summary>
    ''' ResetValues sets this back to 0.
    ''' </summary>
    Friend FilteredFound As Integer

    Friend MyAppPath As String
    Friend MyTempFolder As String
    Friend MyFilesFolder As String
    ''' <summary>
    ''' ResetValues points this at original.log inside MyFilesFolder and clears its read-only
    ''' attribute.
    ''' </summary>
    Friend InitialFile As String
    ''' <summary>
    ''' Folder of filter files. FillCombos lists the file names here into cb1 and cb2, and the
    ''' cb1/cb2 routines join it with "\" and the chosen name to get the file that GetINIValue
    ''' reads.
    ''' </summary>
    Friend MyIniFolder As String


    Friend Blanks As Integer
    Friend LineNumber As Integer
    'ini
    Friend iniValue As String

    ''' <summary>
    ''' Returns the value under key n in the named section of the filter file at iniPath, without
    ''' surrounding spaces, or Nothing when the section or the key is not there. Section names
    ''' match whatever their case.
    ''' </summary>
    Public Function GetINIValue(ByVal iniPath As String, ByVal section As String, ByVal n As Integer) As String
        ' True only while the last header seen names the wanted section. Any other header turns it
        ' back to False, so keys are looked up only under that section, and a section repeated
        ' later in the file is searched again.
        Dim inSection As Boolean = False
        ' The whole file is read on every call, so each key costs one full read. A missing file
        ' throws here, and the callers catch that and end their runs.
        For Each iniLine As String In File.ReadAllLines(iniPath)
            Dim trimmed As String = iniLine.Trim()
            ' A header line such as " [ Contains ] " is trimmed to "[ Contains ]", and its
            ' brackets and inner spaces are then stripped to give "Contains".
            If trimmed.StartsWith("[") AndAlso trimmed.EndsWith("]") Then
                ' Trim with "[]" removes every bracket at both ends, so a "[[Contains]]" header
                ' also matches.
                inSection = String.Equals(trimmed.Trim("[]".ToCharArray).Trim(), section, StringComparison.OrdinalIgnoreCase)
            ElseIf inSection AndAlso trimmed.Contains("=") Then
                ' The line is split at its first "=", so in "1 = error=5" the key is "1" and the
                ' value is "error=5".
                Dim equalsAt As Integer = trimmed.IndexOf("=")
                ' The key must be the bare decimal text of n: for n = 3, "3" and " 3 " match but
                ' "03" does not. The first matching line wins, so a duplicate key later in the
                ' section is never returned.
                If trimmed.Substring(0, equalsAt).Trim() = n.ToString Then
                    Return trimmed.Substring(equalsAt + 1).Trim()
                End If
            End If
        Next
        ' Reached when the file has no such section or no key n under it. A key whose value is
        ' empty returns "" instead.
        Return Nothing
    End Function

    Public Function Do_cb1_Startswith()
        ' n walks the keys 1 to 50 of the StartsWith section. Each pass tests one value against
        ' every line of lstOriginal and appends the matches, so a line that matches several values
        ' is added once per value.
        Dim n As Integer = 1
        Do '50 Times
            ' Refresh repaints at once, because this loop holds the UI thread and normal painting
            ' would wait until it ends.
            frmEasyLog.lstCB1Result.Refresh()
            'get value from ini 1 by 1
            Try
                ' Any failure to read the filter file ends the whole run. For example, choosing
                ' the "No Filter" entry fails when the folder holds no file of that name.
                iniValue = GetINIValue(Module1.MyIniFolder & "\" & frmEasyLog.cb1.Text, "StartsWith", n)

            Catch ex As Exception
                Exit Function
            End Try

            ' For a String, "= Nothing" is also true for "", so an empty value ends the run just
            ' as a missing key does. With keys 1, 2 and 4, only the values of 1 and 2 are applied.
            If iniValue = Nothing Then Exit Function

            frmEasyLog.lblCriteria.Text = "StartsWith"
            frmEasyLog.lblCriteria.Refresh()
            frmEasyLog.lblUserinivalue.Text = iniValue
            frmEasyLog.lblUserinivalue.Refresh()

            'get total number of items
            Try
                Dim Line As Double
                ' The bound is read once per pass from lblTotaLines and is inclusive. At an index
                ' past the last item, setting SelectedIndex throws, and the empty Catch turns that
                ' into the end of this pass.
                For Line = 0 To Val(frmEasyLog.lblTotaLines.Text)
                    frmEasyLog.lblReading1st.Text = Line.ToString("00000")
                    frmEasyLog.lblReading1st.Refresh()
                    ' Line is a Double and is converted to the Integer index on assignment.
                    ' Selecting each entry also moves the list's highlight as the scan runs.
                    frmEasyLog.lstOriginal.SelectedIndex = Line
                    ' AtLine is the entry selected on the line above.
                    Dim AtLine As String = frmEasyLog.lstOriginal.SelectedItems(frmEasyLog.lstOriginal.SelectedValue)
                    ' Drops the "00000 " prefix (five digits and a space) that CountLinesSub puts
                    ' on each entry, so "00012 error x" is tested as "error x". The entry is still
                    ' added with its number.
                    Dim stripped As String = AtLine.Substring(6, AtLine.Length - 6)
                    ' The entries were lowercased by CountLinesSub, so lowering the value makes
                    ' the test ignore case.
                    If stripped.StartsWith(iniValue.ToLower) Then
                        frmEasyLog.lstCB1Result.Items.Add(AtLine)
                        frmEasyLog.lblstatus.Text = "Adding :" & AtLine
                        frmEasyLog.lblstatus.Refresh()
                    End If
                Next
            Catch ex As Exception

            End Try

            ' The next key is fetched even when this pass ended by an exception.
            n = n + 1
        Loop Until n > 50 'get new ini filter value
    End Function
    Public Function Do_cb1_Contains()
        Dim n As Integer = 1
        Do '50 Times
            frmEasyLog.lstCB1Result.Refresh()
            'get value from ini 1 by 1
            Try
                ' Same pattern as Do_cb1_Startswith, using the Contains section. Matches for each
                ' value are appended after those of the previous value, so lstCB1Result ends up
                ' grouped by value rather than by line order.
                iniValue = GetINIValue(Module1.MyIniFolder & "\" & frmEasyLog.cb1.Text, "Contains", n)

            Catch ex As Exception
                Exit Function
            End Try

            If iniValue = Nothing Then Exit Function
            frmEasyLog.lblCriteria.Text = "Contains"
            frmEasyLog.lblCriteria.Refresh()
            frmEasyLog.lblUserinivalue.Text = iniValue
            frmEasyLog.lblUserinivalue.Refresh()
            'get total number of items
            Try
                Dim Line As Double
                For Line = 0 To Val(frmEasyLog.lblTotaLines.Text)
                    frmEasyLog.lblReading1st.Text = Line.ToString("00000")
                    frmEasyLog.lblReading1st.Refresh()
                    frmEasyLog.lstOriginal.SelectedIndex = Line
                    Dim AtLine As String = frmEasyLog.lstOriginal.SelectedItems(frmEasyLog.lstOriginal.SelectedValue)
                    Dim stripped As String = AtLine.Substring(6, AtLine.Length - 6)
                    ' Contains matches anywhere after the prefix, so a value of "err" keeps "00003
                    ' no errors".
                    If stripped.Contains(iniValue.ToLower) Then
                        frmEasyLog.lstCB1Result.Items.Add(AtLine)
                        frmEasyLog.lblstatus.Text = "Adding :" & AtLine
                        frmEasyLog.lblstatus.Refresh()
                    End If

                Next
            Catch ex As Exception

            End Try
            n = n + 1
        Loop Until n > 50 'get new ini filter value
    End Function
    Public Function Do_cb1_Endswith()
        Dim n As Integer = 1
        Do '50 Times
            frmEasyLog.lstCB1Result.Refresh()
            'get value from ini 1 by 1
            Try
                iniValue = GetINIValue(MyIniFolder & "\" & frmEasyLog.cb1.Text, "EndsWith", n)

            Catch ex As Exception
                Exit Function
            End Try

            If iniValue = Nothing Then Exit Function
            frmEasyLog.lblCriteria.Text = "EndsWith"
            frmEasyLog.lblCriteria.Refresh()
            frmEasyLog.lblUserinivalue.Text = iniValue
            frmEasyLog.lblUserinivalue.Refresh()

            Try
                ' Opens a reader on LogFile for the length of each pass, while the matching itself
                ' reads lstOriginal. If opening throws, the Catch skips the whole pass.
                objReader = New StreamReader(LogFile)
                Dim Line As Double
                For Line = 0 To Val(frmEasyLog.lblTotaLines.Text)
                    frmEasyLog.lblReading1st.Text = Line.ToString("00000")
                    frmEasyLog.lblReading1st.Refresh()
                    frmEasyLog.lstOriginal.SelectedIndex = Line
                    Dim AtLine As String = frmEasyLog.lstOriginal.SelectedItems(frmEasyLog.lstOriginal.SelectedValue)
                    Dim stripped As String = AtLine.Substring(6, AtLine.Length - 6)
                    ' The line is tested as stored, and CountLinesSub does not trim trailing
                    ' spaces, so "disk full " does not end with "full".
                    If stripped.EndsWith(iniValue.ToLower) Then
                        frmEasyLog.lstCB1Result.Items.Add(AtLine)
                        frmEasyLog.lblstatus.Text = "Adding :" & AtLine
                        frmEasyLog.lblstatus.Refresh()
                    End If
                Next
            Catch ex As Exception

            End Try
            ' Runs after the Try, so it executes whether the scan finished or ended by an
            ' exception.
            objReader.Close()
            n = n + 1
        Loop Until n > 50 'get new ini filter value
    End Function

    Public Function Do_cb1_Exc_Startswith()
        'copy to listbox 2
        Dim count As Integer
        ' Copies every lstOriginal entry, lowercased, after anything lstCB1Result already holds.
        ' Do_cb1_Exc_Contains and Do_cb1_Exc_Endswith do not copy; they work on the list as they
        ' find it, so this one must run first when starting from a fresh list.
        For count = 0 To frmEasyLog.lstOriginal.Items.Count - 1
            frmEasyLog.lstCB1Result.Items.Add(frmEasyLog.lstOriginal.Items(count).ToString.ToLower)
        Next
        frmEasyLog.lstCB1Result.Refresh()

        Dim n As Integer = 1
        Do '50 Times
            'get value from ini 1 by 1
            frmEasyLog.lstCB1Result.Refresh()

            Try
                iniValue = GetINIValue(MyIniFolder & "\" & frmEasyLog.cb1.Text, "StartsWith", n)

            Catch ex As Exception
                Exit Function
            End Try

            If iniValue = Nothing Then Exit Function
            frmEasyLog.lblCriteria.Text = "StartsWith"
            frmEasyLog.lblCriteria.Refresh()
            frmEasyLog.lblUserinivalue.Text = iniValue
            frmEasyLog.lblUserinivalue.Refresh()

            'get total number of items
            Dim LineLimit As Integer = frmEasyLog.lstCB1Result.Items.Count
            Dim Line As Integer
            ' The For end value is fixed when the loop starts, so reassigning LineLimit cannot
            ' shorten the loop. The Exit For against the live count is what stops it once removals
            ' have shrunk the list.
            For Line = 0 To LineLimit
                frmEasyLog.lblReading1st.Text = Line.ToString("00000")
                frmEasyLog.lblReading1st.Refresh()
                LineLimit = frmEasyLog.lstCB1Result.Items.Count
                ' Example: with 3 entries where index 1 matches, that entry is removed, Line drops
                ' to 0 and Next brings it back to 1, which is now the former index 2. Line then
                ' reaches 2, equal to the count, and the loop exits.
                If Line = LineLimit Then Exit For
                frmEasyLog.lblReadingOrg.Text = Line.ToString
                frmEasyLog.lblReadingOrg.Refresh()
                frmEasyLog.lstCB1Result.SelectedIndex = Line
                Dim AtLine As String = frmEasyLog.lstCB1Result.SelectedItems(frmEasyLog.lstCB1Result.SelectedValue)
                Dim stripped As String = AtLine.Substring(6, AtLine.Length - 6)
                ' Lowercasing the value matches the copy, which was lowercased on the way in.
                If stripped.StartsWith(iniValue.ToLower) Then
                    Try
                        frmEasyLog.lstCB1Result.Items.RemoveAt(Line)
                        frmEasyLog.lblstatus.Text = "Removing :" & AtLine
                        ' Steps back so that Next revisits this index, which now holds the entry
                        ' that followed the removed one. Without this step that entry would be
                        ' skipped.
                        Line = Line - 1
                        LineLimit = frmEasyLog.lstCB1Result.Items.Count
                        frmEasyLog.lblstatus.Refresh()
                    Catch ex As Exception

                    End Try

                End If
            Next
            ' Each value filters whatever earlier values left, so removals build up over the keys.
            n = n + 1
        Loop Until n > 50 'get new ini filter value
    End Function
    Public Function Do_cb1_Exc_Contains()
        ' Removes in place, from lstCB1Result, every entry whose text after the prefix contains
        ' any value of the Contains section. It adds nothing, so it relies on an earlier copy or
        ' filter having filled the list.
        frmEasyLog.lstCB1Result.Refresh()
        Dim n As Integer = 1
        Do '50 Times
            'get only keyword check sentence
            frmEasyLog.lstCB1Result.Refresh()
            Try
                iniValue = GetINIValue(MyIniFolder & "\" & frmEasyLog.cb1.Text, "Contains", n)
            Catch ex As Exception
                Exit Function
            End Try
            If iniValue = Nothing Then Exit Function
            frmEasyLog.lblCriteria.Text = "Contains"
            frmEasyLog.lblCriteria.Refresh()
            frmEasyLog.lblUserinivalue.Text = iniValue
            frmEasyLog.lblUserinivalue.Refresh()
            'get total number of items
            Dim LineLimit As Integer = frmEasyLog.lstCB1Result.Items.Count
            Dim Line As Integer
            For Line = 0 To LineLimit
                frmEasyLog.lblReading1st.Text = Line.ToString("00000")
                frmEasyLog.lblReading1st.Refresh()
                LineLimit = frmEasyLog.lstCB1Result.Items.Count
                If Line = LineLimit Then Exit For
                frmEasyLog.lblReadingOrg.Text = Line.ToString
                frmEasyLog.lblReadingOrg.Refresh()
                frmEasyLog.lstCB1Result.SelectedIndex = Line
                Dim AtLine As String = frmEasyLog.lstCB1Result.SelectedItems(frmEasyLog.lstCB1Result.SelectedValue)
                Dim stripped As String = AtLine.Substring(6, AtLine.Length - 6)
                ' Example: a value of "timeout" removes "00040 read timeout on port" but keeps
                ' "00041 timed out".
                If stripped.Contains(iniValue.ToLower) Then
                    Try
                        frmEasyLog.lstCB1Result.Items.RemoveAt(Line)
                        frmEasyLog.lblstatus.Text = "Removing :" & AtLine
                        Line = Line - 1
                        LineLimit = frmEasyLog.lstCB1Result.Items.Count
                        frmEasyLog.lblstatus.Refresh()
                    Catch ex As Exception

                    End Try
                End If
            Next
            n = n + 1
        Loop Until n > 50 'get new ini filter value
    End Function
    Public Function Do_cb1_Exc_Endswith()

        ' Removes in place, from lstCB1Result, every entry that ends with any value of the
        ' EndsWith section. It uses the same step-back removal as Do_cb1_Exc_Startswith.
        frmEasyLog.lstCB1Result.Refresh()
        Dim n As Integer = 1
        Do '50 Times
            frmEasyLog.lstCB1Result.Refresh()
            Try
                iniValue = GetINIValue(MyIniFolder & "\" & frmEasyLog.cb1.Text, "EndsWith", n)
            Catch ex As Exception
                Exit Function
            End Try
            If iniValue = Nothing Then Exit Function
            frmEasyLog.lblCriteria.Text = "EndsWith"
            frmEasyLog.lblCriteria.Refresh()
            frmEasyLog.lblUserinivalue.Text = iniValue
            frmEasyLog.lblUserinivalue.Refresh()
            'get total number of items
            Dim LineLimit As Integer = frmEasyLog.lstCB1Result.Items.Count
            Dim Line As Integer
            For Line = 0 To LineLimit
                frmEasyLog.lblReading1st.Text = Line.ToString("00000")
                frmEasyLog.lblReading1st.Refresh()
                LineLimit = frmEasyLog.lstCB1Result.Items.Count
                If Line = LineLimit Then Exit For
                frmEasyLog.lblReadingOrg.Text = Line.ToString
                frmEasyLog.lblReadingOrg.Refresh()
                frmEasyLog.lstCB1Result.SelectedIndex = Line
                Dim AtLine As String = frmEasyLog.lstCB1Result.SelectedItems(frmEasyLog.lstCB1Result.SelectedValue)
                Dim stripped As String = AtLine.Substring(6, AtLine.Length - 6)
                ' Trailing spaces stay part of the entry, so a value must match them to remove the
                ' line.
                If stripped.EndsWith(iniValue.ToLower) Then
                    Try
                        frmEasyLog.lstCB1Result.Items.RemoveAt(Line)
                        frmEasyLog.lblstatus.Text = "Removing :" & AtLine
                        Line = Line - 1
                        LineLimit = frmEasyLog.lstCB1Result.Items.Count
                        frmEasyLog.lblstatus.Refresh()
                    Catch ex As Exception

                    End Try

                End If
            Next
            n = n + 1
        Loop Until n > 50 'get new ini filter value
    End Function

    Public Function Do_cb2_Startswith()
        ' Second stage. Values come from the file chosen in cb2, and the lstCB1Result entries that
        ' start with one are appended to lstCB2Result, so the first stage's results must already
        ' be in place.
        Dim n As Integer = 1
        Do '50 Times
            'get value from ini
            Try
                iniValue = GetINIValue(MyIniFolder & "\" & frmEasyLog.cb2.Text, "StartsWith", n)

            Catch ex As Exception
                Exit Function
            End Try

            If iniValue = Nothing Then Exit Function

            frmEasyLog.lblCriteria.Text = "StartsWith"
            frmEasyLog.lblCriteria.Refresh()
            frmEasyLog.lblUserinivalue.Text = iniValue
            frmEasyLog.lblUserinivalue.Refresh()

            'get total number of items

            Try
                Dim Line As Double
                ' The bound is lbl1stTotal, which this routine does not set, so it has to agree
                ' with the count in lstCB1Result. A larger number ends the pass through the caught
                ' exception, and a smaller one leaves the last entries unscanned.
                For Line = 0 To Val(frmEasyLog.lbl1stTotal.Text)
                    frmEasyLog.lblReading2nd.Text = Line.ToString("00000")
                    frmEasyLog.lblReading2nd.Refresh()
                    frmEasyLog.lstCB1Result.SelectedIndex = Line
                    Dim AtLine As String = frmEasyLog.lstCB1Result.SelectedItems(frmEasyLog.lstCB1Result.SelectedValue)
                    ' lstCB1Result entries keep the "00000 " prefix from lstOriginal, so the same
                    ' 6-character strip applies.
                    Dim stripped As String = AtLine.Substring(6, AtLine.Length - 6)
                    If stripped.StartsWith(iniValue.ToLower) Then
                        frmEasyLog.lstCB2Result.Items.Add(AtLine)
                        frmEasyLog.lblstatus.Text = "Adding :" & AtLine
                        frmEasyLog.lblstatus.Refresh()
                    End If
                Next
            Catch ex As Exception

            End Try

            n = n + 1
        Loop Until n > 50 'get new ini filter value
    End Function
    Public Function Do_cb2_Contains()
        ' Same as Do_cb2_Startswith, but with the Contains section and a match anywhere after the
        ' prefix.
        Dim n As Integer = 1
        Do '50 Times
            'get value from ini
            Try
                iniValue = GetINIValue(MyIniFolder & "\" & frmEasyLog.cb2.Text, "Contains", n)

            Catch ex As Exception
                Exit Function
            End Try

            If iniValue = Nothing Then Exit Function
            frmEasyLog.lblCriteria.Text = "Contains"
            frmEasyLog.lblCriteria.Refresh()
            frmEasyLog.lblUserinivalue.Text = iniValue
            frmEasyLog.lblUserinivalue.Refresh()

            'get total number of items
            Try
                Dim Line As Double
                For Line = 0 To Val(frmEasyLog.lbl1stTotal.Text)
                    frmEasyLog.lblReading2nd.Text = Line.ToString("00000")
                    frmEasyLog.lblReading2nd.Refresh()
                    frmEasyLog.lstCB1Result.SelectedIndex = Line
                    Dim AtLine As String = frmEasyLog.lstCB1Result.SelectedItems(frmEasyLog.lstCB1Result.SelectedValue)
                    Dim stripped As String = AtLine.Substring(6, AtLine.Length - 6)
                    If stripped.Contains(iniValue.ToLower) Then
                        frmEasyLog.lstCB2Result.Items.Add(AtLine)
                        frmEasyLog.lblstatus.Text = "Adding :" & AtLine
                        frmEasyLog.lblstatus.Refresh()
                    End If

                Next
            Catch ex As Exception

            End Try

            n = n + 1
        Loop Until n > 50 'get new ini filter value
    End Function
    Public Function Do_cb2_Endswith()
        ' Same as Do_cb2_Startswith, but with the EndsWith section and a match at the end of the
        ' entry.
        Dim n As Integer = 1
        Do '50 Times
            'get value from ini
            Try
                iniValue = GetINIValue(MyIniFolder & "\" & frmEasyLog.cb2.Text, "EndsWith", n)

            Catch ex As Exception
                Exit Function
            End Try

            If iniValue = Nothing Then Exit Function
            frmEasyLog.lblCriteria.Text = "EndsWith"
            frmEasyLog.lblCriteria.Refresh()
            frmEasyLog.lblUserinivalue.Text = iniValue
            frmEasyLog.lblUserinivalue.Refresh()

            'get total number of items
            Try
                Dim Line As Double
                For Line = 0 To Val(frmEasyLog.lbl1stTotal.Text)
                    frmEasyLog.lblReading2nd.Text = Line.ToString("00000")
                    frmEasyLog.lblReading2nd.Refresh()
                    frmEasyLog.lstCB1Result.SelectedIndex = Line
                    Dim AtLine As String = frmEasyLog.lstCB1Result.SelectedItems(frmEasyLog.lstCB1Result.SelectedValue)
                    Dim stripped As String = AtLine.Substring(6, AtLine.Length - 6)
                    If stripped.EndsWith(iniValue.ToLower) Then
                        frmEasyLog.lstCB2Result.Items.Add(AtLine)
                        frmEasyLog.lblstatus.Text = "Adding :" & AtLine
                        frmEasyLog.lblstatus.Refresh()
                    End If

                Next
            Catch ex As Exception

            End Try

            n = n + 1
        Loop Until n > 50 'get new ini filter value
    End Function

    Public Function Do_cb2_Exc_Startswith()
        Dim count As Integer
        ' Copies lstCB1Result, lowercased, into lstCB2Result before removing anything. The cb2
        ' Contains and Endswith exclusions do not copy and work on lstCB2Result as it stands.
        For count = 0 To frmEasyLog.lstCB1Result.Items.Count - 1
            frmEasyLog.lstCB2Result.Items.Add(frmEasyLog.lstCB1Result.Items(count).ToString.ToLower)
        Next
        frmEasyLog.lstCB2Result.Refresh()


        Dim n As Integer = 1
        Do '50 Times

            'get value from ini 1 by 1
            Try
                iniValue = GetINIValue(MyIniFolder & "\" & frmEasyLog.cb2.Text, "StartsWith", n)

            Catch ex As Exception
                Exit Function
            End Try

            If iniValue = Nothing Then Exit Function


            frmEasyLog.lblCriteria.Text = "StartsWith"
            frmEasyLog.lblCriteria.Refresh()
            frmEasyLog.lblUserinivalue.Text = iniValue
            frmEasyLog.lblUserinivalue.Refresh()

            'get total number of items
            Dim LineLimit As Integer = frmEasyLog.lstCB2Result.Items.Count
            Dim Line As Integer
            For Line = 0 To LineLimit
                frmEasyLog.lblReading2nd.Text = Line.ToString("00000")
                frmEasyLog.lblReading2nd.Refresh()
                LineLimit = frmEasyLog.lstCB2Result.Items.Count
                ' Stops once Line reaches the current count, which drops by one after each
                ' removal.
                If Line = LineLimit Then Exit For
                frmEasyLog.lblReadingOrg.Text = Line.ToString
                frmEasyLog.lblReadingOrg.Refresh()
                frmEasyLog.lstCB2Result.SelectedIndex = Line
                Dim AtLine As String = frmEasyLog.lstCB2Result.SelectedItems(frmEasyLog.lstCB2Result.SelectedValue)
                Dim stripped As String = AtLine.Substring(6, AtLine.Length - 6)
                If stripped.StartsWith(iniValue.ToLower) Then
                    Try
                        frmEasyLog.lstCB2Result.Items.RemoveAt(Line)
                        frmEasyLog.lblstatus.Text = "Removing :" & AtLine
                        ' Steps back so the entry that slid into this index is tested on the next
                        ' pass of the loop.
                        Line = Line - 1
                        LineLimit = frmEasyLog.lstCB2Result.Items.Count
                        frmEasyLog.lblstatus.Refresh()
                    Catch ex As Exception

                    End Try


                End If
            Next
            n = n + 1
        Loop Until n > 50 'get new ini filter value


    End Function
    Public Function Do_cb2_Exc_Contains()
        ' Removes in place, from lstCB2Result, every entry containing any value of the Contains
        ' section in the cb2 file.
        frmEasyLog.lstCB2Result.Refresh()
        Dim n As Integer = 1
        Do '50 Times

            'get only keyword check sentence
            Try
                iniValue = GetINIValue(MyIniFolder & "\" & frmEasyLog.cb2.Text, "Contains", n)

            Catch ex As Exception
                Exit Function
            End Try

            If iniValue = Nothing Then Exit Function

            frmEasyLog.lblCriteria.Text = "Contains"
            frmEasyLog.lblCriteria.Refresh()
            frmEasyLog.lblUserinivalue.Text = iniValue

            frmEasyLog.lblUserinivalue.Refresh()


            'get total number of items
            Dim LineLimit As Integer = frmEasyLog.lstCB2Result.Items.Count
            Dim Line As Integer
            For Line = 0 To LineLimit
                frmEasyLog.lblReading2nd.Text = Line.ToString("00000")
                frmEasyLog.lblReading2nd.Refresh()

                LineLimit = frmEasyLog.lstCB2Result.Items.Count
                If Line = LineLimit Then Exit For
                frmEasyLog.lblReadingOrg.Text = Line.ToString
                frmEasyLog.lblReadingOrg.Refresh()


                frmEasyLog.lstCB2Result.SelectedIndex = Line
                Dim AtLine As String = frmEasyLog.lstCB2Result.SelectedItems(frmEasyLog.lstCB2Result.SelectedValue)
                Dim stripped As String = AtLine.Substring(6, AtLine.Length - 6)
                If stripped.Contains(iniValue.ToLower) Then
                    Try
                        frmEasyLog.lstCB2Result.Items.RemoveAt(Line)
                        frmEasyLog.lblstatus.Text = "Removing :" & AtLine
                        Line = Line - 1
                        LineLimit = frmEasyLog.lstCB2Result.Items.Count
                        frmEasyLog.lblstatus.Refresh()
                    Catch ex As Exception

                    End Try

                End If
            Next
            n = n + 1
        Loop Until n > 50 'get new ini filter value
    End Function
    Public Function Do_cb2_Exc_Endswith()
        ' Removes in place, from lstCB2Result, every entry ending with any value of the EndsWith
        ' section in the cb2 file.
        frmEasyLog.lstCB2Result.Refresh()
        Dim n As Integer = 1
        Do '50 Times

            Try
                iniValue = GetINIValue(MyIniFolder & "\" & frmEasyLog.cb2.Text, "EndsWith", n)

            Catch ex As Exception
                Exit Function
            End Try


            If iniValue = Nothing Then Exit Function

            frmEasyLog.lblCriteria.Text = "EndsWith"
            frmEasyLog.lblCriteria.Refresh()
            frmEasyLog.lblUserinivalue.Text = iniValue
            frmEasyLog.lblUserinivalue.Refresh()
            'get total number of items
            Dim LineLimit As Integer = frmEasyLog.lstCB2Result.Items.Count
            Dim Line As Integer
            For Line = 0 To LineLimit
                frmEasyLog.lblReading2nd.Text = Line.ToString("00000")
                frmEasyLog.lblReading2nd.Refresh()

                LineLimit = frmEasyLog.lstCB2Result.Items.Count
                If Line = LineLimit Then Exit For

                ' Shows the index in lblReading1st, where the other exclusion routines use
                ' lblReadingOrg.
                frmEasyLog.lblReading1st.Text = Line.ToString()
                frmEasyLog.lblReading1st.Refresh()


                frmEasyLog.lstCB2Result.SelectedIndex = Line
                Dim AtLine As String = frmEasyLog.lstCB2Result.SelectedItems(frmEasyLog.lstCB2Result.SelectedValue)
                Dim stripped As String = AtLine.Substring(6, AtLine.Length - 6)
                If stripped.EndsWith(iniValue.ToLower) Then
                    Try
                        frmEasyLog.lstCB2Result.Items.RemoveAt(Line)
                        frmEasyLog.lblstatus.Text = "Removing :" & AtLine
                        ' As in the other exclusions, stepping back keeps the next entry from
                        ' being skipped after a removal.
                        Line = Line - 1
                        LineLimit = frmEasyLog.lstCB2Result.Items.Count
                        frmEasyLog.lblstatus.Refresh()
                    Catch ex As Exception

                    End Try

                End If
            Next
            n = n + 1
        Loop Until n > 50 'get new ini filter value
    End Function

    Public Function Do_Quick_Startswith()
        'get only keyword check sentence
        frmEasyLog.lblCriteria.Text = "StartsWith"
        frmEasyLog.lblCriteria.Refresh()
        ' The quick routines take one value, the txtKeyWord text, with no filter file and no key
        ' loop.
        frmEasyLog.lblUserinivalue.Text = frmEasyLog.txtKeyWord.Text
        frmEasyLog.lblUserinivalue.Refresh()

        'get total number of items
        Try
            Dim Line As Double
            ' Same inclusive bound as the cb1 routines; the pass past the last item ends through
            ' the caught exception.
            For Line = 0 To Val(frmEasyLog.lblTotaLines.Text)
                frmEasyLog.lblReadingquick.Text = Line.ToString("00000")
                frmEasyLog.lblReadingquick.Refresh()
                frmEasyLog.lstOriginal.SelectedIndex = Line
                Dim AtLine As String = frmEasyLog.lstOriginal.SelectedItems(frmEasyLog.lstOriginal.SelectedValue)
                Dim stripped As String = AtLine.Substring(6, AtLine.Length - 6)
                ' An empty keyword matches every line, since any string starts with, contains and
                ' ends with "". Results are appended to lstQuick after anything already there.
                If stripped.StartsWith(frmEasyLog.txtKeyWord.Text.ToLower) Then
                    frmEasyLog.lstQuick.Items.Add(AtLine)
                    frmEasyLog.lblstatus.Text = "Adding :" & AtLine
                    frmEasyLog.lblstatus.Refresh()
                    ' lblquickTotal is only repainted here; its text is not set by this routine.
                    frmEasyLog.lblquickTotal.Refresh()
                End If
            Next
        Catch ex As Exception

        End Try
    End Function
    Public Function Do_Quick_contains()

        'get only keyword check sentence
        frmEasyLog.lblCriteria.Text = "Contains"
        frmEasyLog.lblCriteria.Refresh()
        frmEasyLog.lblUserinivalue.Text = frmEasyLog.txtKeyWord.Text
        frmEasyLog.lblUserinivalue.Refresh()

        'get total number of items
        Try
            Dim Line As Double
            For Line = 0 To Val(frmEasyLog.lblTotaLines.Text)
                frmEasyLog.lblReadingquick.Text = Line.ToString("00000")
                frmEasyLog.lblReadingquick.Refresh()
                frmEasyLog.lstOriginal.SelectedIndex = Line
                Dim AtLine As String = frmEasyLog.lstOriginal.SelectedItems(frmEasyLog.lstOriginal.SelectedValue)
                Dim stripped As String = AtLine.Substring(6, AtLine.Length - 6)
                ' Contains matches the lowercased keyword anywhere after the 6-character prefix.
                If stripped.Contains(frmEasyLog.txtKeyWord.Text.ToLower) Then
                    frmEasyLog.lstQuick.Items.Add(AtLine)
                    frmEasyLog.lblstatus.Text = "Adding :" & AtLine
                    frmEasyLog.lblstatus.Refresh()
                    frmEasyLog.lblquickTotal.Refresh()
                End If
            Next
        Catch ex As Exception

        End Try
    End Function
    Public Function Do_Quick_endswith()
        'get only keyword check sentence
        frmEasyLog.lblCriteria.Text = "EndsWith"
        frmEasyLog.lblCriteria.Refresh()
        frmEasyLog.lblUserinivalue.Text = frmEasyLog.txtKeyWord.Text
        frmEasyLog.lblUserinivalue.Refresh()
        'get total number of items
        Try
            Dim Line As Double
            For Line = 0 To Val(frmEasyLog.lblTotaLines.Text)
                frmEasyLog.lblReadingquick.Text = Line.ToString("00000")
                frmEasyLog.lblReadingquick.Refresh()
                frmEasyLog.lstOriginal.SelectedIndex = Line
                Dim AtLine As String = frmEasyLog.lstOriginal.SelectedItems(frmEasyLog.lstOriginal.SelectedValue)
                Dim stripped As String = AtLine.Substring(6, AtLine.Length - 6)
                ' EndsWith tests the end of the entry as stored, trailing spaces included.
                If stripped.EndsWith(frmEasyLog.txtKeyWord.Text.ToLower) Then
                    frmEasyLog.lstQuick.Items.Add(AtLine)
                    frmEasyLog.lblstatus.Text = "Adding :" & AtLine
                    frmEasyLog.lblstatus.Refresh()

                End If
            Next
        Catch ex As Exception

        End Try

    End Function

    Public Function Do_Quick_Exc_Startswith()

        Dim count As Integer
        For count = 0 To frmEasyLog.lstOriginal.Items.Count - 1
            ' Each quick exclusion first appends a lowercased copy of all of lstOriginal to
            ' lstQuick. A second call therefore adds a second copy before removing its matches.
            frmEasyLog.lstQuick.Items.Add(frmEasyLog.lstOriginal.Items(count).ToString.ToLower)
        Next
        frmEasyLog.lstQuick.Refresh()


        'get only keyword check sentence
        frmEasyLog.lblCriteria.Text = "StartsWith"
        frmEasyLog.lblCriteria.Refresh()

        frmEasyLog.lblUserinivalue.Text = frmEasyLog.txtKeyWord.Text
        frmEasyLog.lblUserinivalue.Refresh()
        'get total number of items
        Dim LineLimit As Integer = frmEasyLog.lstQuick.Items.Count
        ' count is reused as the scan index. The Exit For check against the live count stops the
        ' loop once removals have shrunk the list.
        For count = 0 To LineLimit
            frmEasyLog.lblReadingquick.Text = count.ToString("00000")
            frmEasyLog.lblReadingquick.Refresh()

            LineLimit = frmEasyLog.lstQuick.Items.Count
            If count = LineLimit Then Exit For

            frmEasyLog.lblReadingOrg.Text = count.ToString
            frmEasyLog.lblReadingOrg.Refresh()


            frmEasyLog.lstQuick.SelectedIndex = count
            Dim AtLine As String = frmEasyLog.lstQuick.SelectedItems(frmEasyLog.lstQuick.SelectedValue)
            Dim stripped As String = AtLine.Substring(6, AtLine.Length - 6)
            If stripped.StartsWith(frmEasyLog.txtKeyWord.Text.ToLower) Then
                Try
                    frmEasyLog.lstQuick.Items.RemoveAt(count)
                    frmEasyLog.lblstatus.Text = "Removing :" & AtLine
                    ' Steps back so the entry that moved into this index is tested next.
                    count = count - 1
                    LineLimit = frmEasyLog.lstQuick.Items.Count
                    frmEasyLog.lblstatus.Refresh()
                Catch ex As Exception

                End Try
            End If
        Next


    End Function
    Public Function Do_Quick_Exc_Contains()
        Dim count As Integer
        For count = 0 To frmEasyLog.lstOriginal.Items.Count - 1
            ' Copies lstOriginal into lstQuick in the same way as Do_Quick_Exc_Startswith, then
            ' removes every entry that contains the keyword.
            frmEasyLog.lstQuick.Items.Add(frmEasyLog.lstOriginal.Items(count).ToString.ToLower)
        Next
        frmEasyLog.lstQuick.Refresh()


        'get only keyword check sentence
        frmEasyLog.lblCriteria.Text = "Contains"
        frmEasyLog.lblCriteria.Refresh()

        frmEasyLog.lblUserinivalue.Text = frmEasyLog.txtKeyWord.Text
        frmEasyLog.lblUserinivalue.Refresh()
        'get total number of items
        Dim LineLimit As Integer = frmEasyLog.lstQuick.Items.Count
        For count = 0 To LineLimit

            frmEasyLog.lblReadingquick.Text = count.ToString("00000")
            frmEasyLog.lblReadingquick.Refresh()

            LineLimit = frmEasyLog.lstQuick.Items.Count

            If count = LineLimit Then Exit For

            frmEasyLog.lblReadingOrg.Text = count.ToString
            frmEasyLog.lblReadingOrg.Refresh()


            frmEasyLog.lstQuick.SelectedIndex = count
            Dim AtLine As String = frmEasyLog.lstQuick.SelectedItems(frmEasyLog.lstQuick.SelectedValue)
            Dim stripped As String = AtLine.Substring(6, AtLine.Length - 6)
            If stripped.Contains(frmEasyLog.txtKeyWord.Text.ToLower) Then
                Try
                    frmEasyLog.lstQuick.Items.RemoveAt(count)
                    frmEasyLog.lblstatus.Text = "Removing :" & AtLine
                    count = count - 1
                    LineLimit = frmEasyLog.lstQuick.Items.Count
                    frmEasyLog.lblstatus.Refresh()
                Catch ex As Exception

                End Try
            End If
        Next
    End Function
    Public Function Do_Quick_Exc_Endswith()

        Dim count As Integer
        For count = 0 To frmEasyLog.lstOriginal.Items.Count - 1
            ' Copies lstOriginal into lstQuick in the same way, then removes every entry that ends
            ' with the keyword.
            frmEasyLog.lstQuick.Items.Add(frmEasyLog.lstOriginal.Items(count).ToString.ToLower)
        Next
        frmEasyLog.lstQuick.Refresh()


        'get only keyword check sentence
        frmEasyLog.lblCriteria.Text = "EndsWith"
        frmEasyLog.lblCriteria.Refresh()

        frmEasyLog.lblUserinivalue.Text = frmEasyLog.txtKeyWord.Text
        frmEasyLog.lblUserinivalue.Refresh()
        'get total number of items
        Dim LineLimit As Integer = frmEasyLog.lstQuick.Items.Count
        For count = 0 To LineLimit
            frmEasyLog.lblReadingquick.Text = count.ToString("00000")
            frmEasyLog.lblReadingquick.Refresh()

            LineLimit = frmEasyLog.lstQuick.Items.Count
            If count = LineLimit Then Exit For

            frmEasyLog.lblReadingOrg.Text = count.ToString
            frmEasyLog.lblReadingOrg.Refresh()


            frmEasyLog.lstQuick.SelectedIndex = count
            Dim AtLine As String = frmEasyLog.lstQuick.SelectedItems(frmEasyLog.lstQuick.SelectedValue)
            Dim stripped As String = AtLine.Substring(6, AtLine.Length - 6)
            If stripped.EndsWith(frmEasyLog.txtKeyWord.Text.ToLower) Then
                Try
                    frmEasyLog.lstQuick.Items.RemoveAt(count)
                    frmEasyLog.lblstatus.Text = "Removing :" & AtLine
                    count = count - 1
                    LineLimit = frmEasyLog.lstQuick.Items.Count
                    frmEasyLog.lblstatus.Refresh()
                Catch ex As Exception

                End Try
            End If
        Next

    End Function

    Public Function ResetValues()

        FilteredFound = 0
        frmEasyLog.btnExe1st.Enabled = False
        frmEasyLog.btnExe2nd.Enabled = False

        ' Index 0 of cb1 and cb2 is the "No Filter" entry that FillCombos adds first. These
        ' assignments throw if a combo is still empty.
        frmEasyLog.cbquick.SelectedIndex = 0
        frmEasyLog.cb1.SelectedIndex = 0
        frmEasyLog.cb2.SelectedIndex = 0


        LogFile = Nothing
        ' Clears the file name box. LogFile stays Nothing until a new path is chosen.
        frmEasyLog.txtLogFileName.Text = LogFile
        Module1.InitialFile = Module1.MyFilesFolder & "\original.log"
        ' Clears the read-only bit of original.log if the file exists, through
        ' SetAttributeNotReadOnly.
        SetAttributeNotReadOnly(Module1.InitialFile, FileAttributes.ReadOnly)

        ' Empties the three lists; lstQuick is not cleared here.
        frmEasyLog.lstOriginal.Items.Clear()
        frmEasyLog.lstCB1Result.Items.Clear()
        frmEasyLog.lstCB2Result.Items.Clear()

    End Function

    'set your file not read only
    Public Function SetAttributeNotReadOnly(ByVal filename As String, ByVal attribute As System.IO.FileAttributes) As Boolean
        'does file exists?
        If System.IO.File.Exists(filename) Then

            '... And we have attribute?
            If (System.IO.File.GetAttributes(filename) And attribute) > 0 Then
                ' Writing 0 clears every attribute of the file, not only the one tested. The test
                ' above keeps just the bits shared with attribute, so passing ReadOnly catches any
                ' read-only file.
                System.IO.File.SetAttributes(filename, 0)
            End If
        End If
    End Function
    Public Function FillCombos()
        'empty first spot in combos

        frmEasyLog.cb1.Items.Add("No Filter")
        ' Each call appends again, so after two calls "No Filter" and every file name appear
        ' twice. ResetValues relies on "No Filter" sitting at index 0.
        frmEasyLog.cb2.Items.Add("No Filter")
        'add all appropriate  ini files
        Dim fileEntries As String() = Directory.GetFiles(Module1.MyIniFolder)
        Dim fileName As String
        ' Every file in MyIniFolder is listed whatever its extension, in the order
        ' Directory.GetFiles returns, which is not guaranteed to be sorted.
        For Each fileName In fileEntries
            Dim filterFile As String
            ' GetFileName drops the folder at the separator that the system gives: "\" on Windows,
            ' "/" under Mono elsewhere.
            filterFile = Path.GetFileName(fileName)
            ' Only the bare name is stored. The filter routines join it back with MyIniFolder and
            ' "\".
            frmEasyLog.cb1.Items.Add(filterFile)
            frmEasyLog.cb2.Items.Add(filterFile)
        Next fileName
    End Function


    Public Function CountLinesSub(ByVal lineitem As String)
        'total lines
        frmEasyLog.lblstatus.Text = "Counting Lines"
        frmEasyLog.lblstatus.Refresh()
        Try
            ' The first read takes the whole file only to count its lines. Any error here is
            ' swallowed and leaves lblTotaLines holding its previous text.
            objReader = New StreamReader(LogFile)
            strContents = objReader.ReadToEnd()
            objReader.Close()
            Dim NoOfLines As Integer
            ' The line count is the number of line feeds, plus one for a last line with no
            ' trailing line feed: "a" & vbLf & "b" counts 2, and both lines are read.
            Dim lineFeed As New Regex(vbLf)
            NoOfLines = lineFeed.Matches(strContents).Count
            ' Files with CR LF endings count the same way, since each line still ends in a line
            ' feed. A trailing line feed adds no line, so "a" & vbLf counts 1.
            If strContents <> "" And Not strContents.EndsWith(vbLf) Then NoOfLines += 1
            'view lines read in counter and set count text to no of lines
            frmEasyLog.lblTotaLines.Text = NoOfLines.ToString("00000")
            frmEasyLog.lblOriginalLines.Text = NoOfLines.ToString("00000")
            frmEasyLog.lblTotaLines.Refresh()
        Catch ex As Exception

        End Try
        'Now fill the box with lines from the original file
        Dim line As String
        frmEasyLog.lblstatus.Text = "Adding Lines to List"
        frmEasyLog.lblstatus.Refresh()
        ' This second open is outside any Try, so a missing or locked file raises to the caller
        ' here.
        objReader = New StreamReader(LogFile)
        Dim lineReading As Double
        ' Reads exactly the counted number of lines. ReadLine strips CR and LF, and numbering
        ' starts at 1.
        For lineReading = 1 To Val(frmEasyLog.lblTotaLines.Text)
            line = objReader.ReadLine().ToLower
            frmEasyLog.lblReadingOrg.Text = lineReading.ToString("00000")
            frmEasyLog.lblReadingOrg.Refresh()
            'if line has space or is blank. skip
            If line = " " Or line = "" Then
                frmEasyLog.lblstatus.Text = "Removing blank line"
            Else
                'add to listview
                frmEasyLog.lstOriginal.Items.Add(lineReading.ToString("00000") & " " & line)
                frmEasyLog.lblstatus.Text = "Scanning for blank entries: " & line
                frmEasyLog.lblstatus.Refresh()

            End If
        Next
        objReader.Close()
        frmEasyLog.lblstatus.Text = "Complete"
        frmEasyLog.lblstatus.Refresh()
        ' Replaced with the number of kept entries, unpadded, e.g. "115". The cb1 and quick
        ' filters read this label as their loop bound.
        frmEasyLog.lblTotaLines.Text = frmEasyLog.lstOriginal.Items.Count

        ' Val of each label gives a Double. The padded text of the second one is converted back by
        ' the subtraction, so 120 original lines with 115 kept shows 5 in lblBlanks.
        frmEasyLog.lblBlanks.Text = Val(frmEasyLog.lblOriginalLines.Text) - Val(frmEasyLog.lblTotaLines.Text).ToString("00000")
        Return Nothing
    End Function

End Module
