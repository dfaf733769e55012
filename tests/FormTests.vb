Imports EasyLog

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Every test rebuilds the main window and the default Compare windows, and rewrites the same
''' filter files, so parallel runs are turned off for the whole assembly.
''' </summary>
Public Class FormTests
    ' Blank line 3 is dropped; the numbers are the lines' places in the file. The last line has
    ' no line feed after it.
    Private Const LogText As String = "Error one" & vbLf & "info start" & vbLf & " " & vbLf &
        "warn Failed to load" & vbLf & "Info: path not found" & vbLf & "debug ok"

    ''' <summary>
    ''' Writes the test's filter files, starts the main window afresh on this thread as the
    ''' program does, and opens the test's log as the Open Log File button does after its dialog.
    ''' </summary>
    Private Shared Function StartWithLog() As frmEasyLog
        ' File.WriteAllText does not create folders, so the Filters folder must already exist
        ' beside the test binaries.
        Dim filters As String = Path.Combine(Application.StartupPath, "Filters")
        ' Key 3 stands after a gap, so it is never read. "error one" is selected by two values.
        File.WriteAllText(Path.Combine(filters, "First.ini"),
            "[StartsWith]" & vbCrLf & " 1 = ERROR " & vbCrLf & "3=info" & vbCrLf &
            "[contains]" & vbCrLf & "1=failed" & vbCrLf & "[EndsWith]" & vbCrLf & "1=ok" & vbCrLf & "2=one" & vbCrLf)
        ' On the 1st filter's result (error one, warn failed to load, debug ok), only "error one"
        ' contains "error" or "one", which is what SecondFilterRunsOnTheFirstFiltersResult
        ' expects.
        File.WriteAllText(Path.Combine(filters, "Second.ini"), "[Contains]" & vbCrLf & "1=error" & vbCrLf & "2=one" & vbCrLf)
        ' Setting a default My.Forms instance to Nothing disposes it, so the next access builds a
        ' fresh window. The Compare windows are reset too, so they read the new lists when they
        ' load.
        With Global.EasyLog.My.MyProject.Forms
            .frmEasyLog = Nothing
            .Form1 = Nothing
            .Form2 = Nothing
            .Form3 = Nothing
        End With
        Dim form As frmEasyLog = Global.EasyLog.My.MyProject.Forms.frmEasyLog
        form.Show()
        ' GetTempFileName creates an empty file with a unique name; the log text then replaces its
        ' contents.
        Dim logPath As String = Path.GetTempFileName()
        File.WriteAllText(logPath, LogText)
        Module1.LogFile = logPath
        Module1.CountLinesSub(logPath)
        Return form
    End Function

    Private Shared Function Lines(ByVal items As IList) As String()
        ' Converting the items to strings lets Assert.Equal compare the lists element by element.
        Return items.Cast(Of Object).Select(Function(item) item.ToString).ToArray
    End Function

    ''' <summary>
    ''' Raises the button's Click as a press does. The test opens its log without the Open Log
    ''' File dialog, so the buttons that the dialog's answer enables may still be disabled.
    ''' </summary>
    Private Shared Sub Press(ByVal button As Button)
        ' OnClick is protected, so reflection is needed to reach it. Calling it raises Click
        ' whether or not the button is enabled.
        GetType(Button).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(button, {EventArgs.Empty})
    End Sub

    Private Shared Sub SelectFilter(ByVal combo As ComboBox, ByVal fileName As String)
        ' IndexOf returns -1 for a name that isn't listed, and that clears the selection instead
        ' of failing.
        combo.SelectedIndex = combo.Items.IndexOf(fileName)
    End Sub

    Private Shared Sub RunBothFilters(ByVal form As frmEasyLog)
        SelectFilter(form.cb1, "First.ini")
        Press(form.btnExe1st)
        SelectFilter(form.cb2, "Second.ini")
        Press(form.btnExe2nd)
    End Sub

    <Fact>
    Public Sub StartCreatesFoldersAndListsFilterFiles()
        Dim form As frmEasyLog = StartWithLog()
        Assert.True(Directory.Exists(Path.Combine(Application.StartupPath, "Temp")))
        Assert.True(Directory.Exists(Path.Combine(Application.StartupPath, "Files")))
        For Each combo As ComboBox In {form.cb1, form.cb2}
            ' Index 0 must be the "No Filter" entry, followed by the files found in the Filters
            ' folder.
            Assert.Equal("No Filter", combo.Items(0))
            Assert.Contains("Errors.ini", Lines(combo.Items))
        Next
    End Sub

    <Fact>
    Public Sub OpeningALogListsItsNumberedLowerCasedNonBlankLines()
        Dim form As frmEasyLog = StartWithLog()
        Assert.Equal({"00001 error one", "00002 info start", "00004 warn failed to load",
                      "00005 info: path not found", "00006 debug ok"}, Lines(form.lstOriginal.Items))
        ' The file has 6 lines, 5 are listed and 1 is blank.
        Assert.Equal("00006", form.lblOriginalLines.Text)
        Assert.Equal("5", form.lblTotaLines.Text)
        Assert.Equal("1", form.lblBlanks.Text)
        ' Once the lines are listed, the log is no longer held open.
        File.WriteAllText(Module1.LogFile, "")
    End Sub

    <Fact>
    Public Sub FirstFilterShowsOrExcludesTheFilterFileSelection()
        Dim form As frmEasyLog = StartWithLog()
        SelectFilter(form.cb1, "First.ini")
        Press(form.btnExe1st)
        Assert.Equal({"00001 error one", "00004 warn failed to load", "00006 debug ok"}, Lines(form.lstCB1Result.Items))
        Assert.Equal("00003", form.lbl1stTotal.Text)

        ' With include unchecked, the same selection is removed, which leaves the two info lines.
        form.ckInc1.Checked = False
        Press(form.btnExe1st)
        Assert.Equal({"00002 info start", "00005 info: path not found"}, Lines(form.lstCB1Result.Items))
        Assert.Equal("00002", form.lbl1stTotal.Text)
    End Sub

    <Fact>
    Public Sub FirstFilterWithNoFilterFileExcludesNothing()
        Dim form As frmEasyLog = StartWithLog()
        ' The combo is still on "No Filter", so excluding removes nothing.
        form.ckInc1.Checked = False
        Press(form.btnExe1st)
        Assert.Equal(Lines(form.lstOriginal.Items), Lines(form.lstCB1Result.Items))
    End Sub

    <Fact>
    Public Sub SecondFilterRunsOnTheFirstFiltersResult()
        Dim form As frmEasyLog = StartWithLog()
        RunBothFilters(form)
        Assert.Equal({"00001 error one"}, Lines(form.lstCB2Result.Items))
        Assert.Equal("00001", form.lbl2ndTotal.Text)
    End Sub

    <Fact>
    Public Sub QuickFilterShowsOrExcludesTheKeywordWithItsCount()
        Dim form As frmEasyLog = StartWithLog()
        ' "INFO" still finds both lower-cased info lines, so matching ignores case.
        form.cbquick.SelectedIndex = 1
        form.txtKeyWord.Text = "INFO"
        Press(form.btnQuick)
        Assert.Equal({"00002 info start", "00005 info: path not found"}, Lines(form.lstQuick.Items))
        Assert.Equal("00002", form.lblquickTotal.Text)

        form.ckquick.Checked = False
        Press(form.btnQuick)
        Assert.Equal({"00001 error one", "00004 warn failed to load", "00006 debug ok"}, Lines(form.lstQuick.Items))
        Assert.Equal("00003", form.lblquickTotal.Text)
    End Sub

    <Fact>
    Public Sub CompareButtonsShowInputBesideResult()
        Dim form As frmEasyLog = StartWithLog()
        RunBothFilters(form)
        ' The quick filter keeps its default settings, so only the keyword is set before the
        ' result is compared.
        form.txtKeyWord.Text = "info"
        Press(form.btnQuick)
        Press(form.btnComp1st)
        Press(form.btnComp2nd)
        Press(form.btnCompareQuick)
        Dim windows = Global.EasyLog.My.MyProject.Forms
        AssertShowsSideBySide(windows.Form1, form.TabPage1, form.lstOriginal, form.TabPage2, form.lstCB1Result)
        AssertShowsSideBySide(windows.Form2, form.TabPage2, form.lstCB1Result, form.TabPage3, form.lstCB2Result)
        AssertShowsSideBySide(windows.Form3, form.TabPage1, form.lstOriginal, form.TabPage4, form.lstQuick)
    End Sub

    Private Shared Sub AssertShowsSideBySide(ByVal window As Form1, ByVal inputTab As TabPage, ByVal input As ListBox,
                                             ByVal resultTab As TabPage, ByVal result As ListBox)
        Assert.True(window.Visible)
        Assert.Equal(inputTab.Text, window.lblInput.Text)
        Assert.Equal(Lines(input.Items), Lines(window.lstInput.Items))
        Assert.Equal(resultTab.Text, window.lblResult.Text)
        Assert.Equal(Lines(result.Items), Lines(window.lstResult.Items))
        ' This keeps the test from passing when both lists are empty.
        Assert.NotEmpty(window.lstResult.Items)
    End Sub

    <Fact>
    Public Sub SelectingALineShowsItsPlaceInTheTooltip()
        Dim form As frmEasyLog = StartWithLog()
        For Each list As ListBox In {form.lstOriginal, form.lstCB1Result, form.lstCB2Result, form.lstQuick}
            ' In this test no filter has run, so the result lists start empty. Two numbered items
            ' are added so that index 1 exists.
            If list.Items.Count < 2 Then list.Items.AddRange({"00001 a", "00002 b"})
            list.SelectedIndex = 1
            ' For index 1, the item's place and its 00002 prefix both give 2.
            Assert.Equal("Line Number: 2", form.ToolTip1.ToolTipTitle)
            Assert.Equal(list.Items(1).ToString, form.ToolTip1.GetToolTip(list))
        Next
    End Sub
End Class
