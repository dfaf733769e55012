' A Windows Forms screen for reading a log file: it runs include or exclude filter passes, shows
' each set of results in its own list and saves any list to a text file. On load it prepares the
' Temp and Files folders under the startup path. Opening a file copies it to InitialFile, counts
' its lines and enables the filter controls. The 2nd filter, export and compare buttons are
' enabled only after the 1st filter runs, so the intended order is open, 1st filter, then 2nd.
' Each run clears its list, applies its passes, sorts the list and drops repeated lines.
Imports System.IO
Partial Public Class frmEasyLog
    Private Sub frmEasyLog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The folder paths are built from the startup folder and stored in variables not declared
        ' in this method, so other members can read them. MyIniFolder is only assigned here, never
        ' created.
        MyAppPath = Application.StartupPath
        MyTempFolder = MyAppPath & "\Temp"
        Try
            ' CreateDirectory does nothing if the folder already exists. Any other failure is
            ' caught and ignored, so the form still loads.
            My.Computer.FileSystem.CreateDirectory(MyTempFolder)
        Catch ex As Exception


        End Try

        MyFilesFolder = MyAppPath & "\Files"
        Try
            ' As with Temp, an existing Files folder is left alone and errors are swallowed.
            My.Computer.FileSystem.CreateDirectory(MyFilesFolder)
        Catch ex As Exception


        End Try

        ' The filter and export controls start disabled until btnOpenLogFile_Click accepts a file.
        FilterGroupBox.Enabled = False
        btnExport1st.Enabled = False
        MyIniFolder = MyAppPath & "\Filters"
        FillCombos()
        ResetValues()
    End Sub
    Private Sub btnOpenLogFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenLogFile.Click

        ' Values are reset before the dialog opens, so even a cancelled dialog keeps no results
        ' from the previous file.
        ResetValues()
        ' Tab 0 shows the original lines. The execute handlers switch to tabs 1, 2 and 3 for their
        ' own results.
        TabControl1.SelectedIndex = 0
        Dim objFile As New OpenFileDialog

        With objFile
            .Filter = "Log Files | *.log|Text Files | *.txt"
            .Title = "Open Editor.log or Game.log in your Crysis Folder"
            .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
        End With


        If objFile.ShowDialog() = Windows.Forms.DialogResult.OK Then
            LogFile = objFile.FileName
            ' The chosen log is copied over InitialFile with overwrite set to True, so the working
            ' copy matches the file opened last. LogFile keeps the original path for display and
            ' counting.
            My.Computer.FileSystem.CopyFile(LogFile, InitialFile, True)
            txtLogFileName.Text = LogFile
            btnExe1st.Enabled = True
            FilterGroupBox.Enabled = True
            gbResults.Enabled = True
            lstOriginal.Enabled = True

            ' Repaints the form so the newly enabled controls show before CountLinesSub runs.
            Me.Refresh()
            Call CountLinesSub(LogFile)
            btnQuick.Enabled = True
            btnExportOrg.Enabled = True
            cbquick.Enabled = True
            ckquick.Enabled = True
            txtKeyWord.Enabled = True
            ' Quick export and compare stay disabled until btnQuick_Click has produced a result.
            btnExportQuick.Enabled = False
            btnCompareQuick.Enabled = False
        Else
            ' A cancelled dialog returns the form to its no-file state. Every filter, export and
            ' compare control is disabled, including those enabled by earlier filter runs.
            ResetValues()
            FilterGroupBox.Enabled = False
            btnExport1st.Enabled = False
            btnExe1st.Enabled = False
            gbResults.Enabled = False
            lstOriginal.Enabled = False
            btnQuick.Enabled = False
            btnComp1st.Enabled = False
            btnComp2nd.Enabled = False
            btnExportOrg.Enabled = False
            btnExe2nd.Enabled = False
            btnExport2nd.Enabled = False
            cbquick.Enabled = False
            ckquick.Enabled = False
            txtKeyWord.Enabled = False
            btnExportQuick.Enabled = False
            btnCompareQuick.Enabled = False
        End If
    End Sub

    Private Sub btnExport1st_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport1st.Click
        Dim objFile As New SaveFileDialog
        With objFile
            .DefaultExt = ".txt"
            .Filter = "Log Files | *.log|Text Files | *.txt"
            .FileName = "EasyLog_1st_Filter"
            .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
        End With
        If objFile.ShowDialog() = Windows.Forms.DialogResult.OK Then

            ' A StreamWriter opened on a path overwrites any existing file and writes UTF-8. The
            ' list is framed by one start banner line and one end banner line.
            Dim SW As New StreamWriter(objFile.FileName)
            Dim line As Object
            SW.WriteLine("***Start: EasyLog by Tormevex www.crymod.com ***")
            For Each line In lstCB1Result.Items
                ' Items are held as Object, so each one is written through ToString.
                SW.WriteLine(line.ToString())
            Next
            SW.WriteLine("***End: EasyLog ***")
            SW.Close()
            MessageBox.Show("File Saved", "")
        End If
    End Sub

    Private Sub ckInc1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckInc1.CheckedChanged
        ' Only the caption changes here. btnExe1st_Click reads Checked to choose between the
        ' include and exclude passes.
        If ckInc1.Checked = True Then
            ckInc1.Text = "Only Show Filter Selection"
        Else
            ckInc1.Text = "Exclude Filter Selection"
        End If
    End Sub

    Private Sub ckInc2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckInc2.CheckedChanged
        ' Same as ckInc1, for the 2nd filter's choice between include and exclude passes.
        If ckInc2.Checked = True Then
            ckInc2.Text = "Only Show Filter Selection"
        Else
            ckInc2.Text = "Exclude Filter Selection"
        End If
    End Sub


    ''' <summary>
    ''' Runs the three 1st-filter passes in order, updating the count after each one, then drops
    ''' duplicate lines and sets the count to the lines listed.
    ''' </summary>
    Private Sub btnExe1st_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExe1st.Click
        ' Switches to the 1st filter tab and clears the list, so a rerun keeps no lines from the
        ' previous run.
        TabControl1.SelectedIndex = 1
        lstCB1Result.Items.Clear()

        If ckInc1.Checked = True Then
            '''''''''''''''''''''Filter 1-''Startswith()'''''''''''''''''''''

            Do_cb1_Startswith()

            ' ToString("00000") pads the count to five digits, so 42 lines show as 00042.
            lbl1stTotal.Text = lstCB1Result.Items.Count.ToString("00000")
            lbl1stTotal.Refresh()


            '''''''''''''''''''''Filter 1-''Contains()'''''''''''''''''''''

            Do_cb1_Contains()

            lbl1stTotal.Text = lstCB1Result.Items.Count.ToString("00000")
            lbl1stTotal.Refresh()


            '''''''''''''''''''''Filter 1-''Endswith()'''''''''''''''''''''

            Do_cb1_Endswith()
            lbl1stTotal.Text = lstCB1Result.Items.Count.ToString("00000")
            lbl1stTotal.Refresh()
        Else
            ' The list was just cleared, so this first update always shows 00000 before the
            ' exclude passes run.
            lbl1stTotal.Text = lstCB1Result.Items.Count.ToString("00000")
            lbl1stTotal.Refresh()
            '''''''''''''''''''''Filter 1- Exclude ''Startswith()'''''''''''''''''''''

            Do_cb1_Exc_Startswith()

            lbl1stTotal.Text = lstCB1Result.Items.Count.ToString("00000")
            lbl1stTotal.Refresh()


            '''''''''''''''''''''Filter 1- Exclude ''Contains()'''''''''''''''''''''

            Do_cb1_Exc_Contains()

            lbl1stTotal.Text = lstCB1Result.Items.Count.ToString("00000")
            lbl1stTotal.Refresh()


            '''''''''''''''''''''Filter 1- Exclude''Endswith()'''''''''''''''''''''

            Do_cb1_Exc_Endswith()
            lbl1stTotal.Text = lstCB1Result.Items.Count.ToString("00000")
            lbl1stTotal.Refresh()
        End If
        ' Sorting places equal lines next to each other. Turning Sorted off afterwards keeps the
        ' alphabetical order, but later additions go to the end.
        lstCB1Result.Sorted = True
        lstCB1Result.Refresh()

        Dim allUniqueItems As New List(Of String)
        Dim allDupeItems As New List(Of String)
        Dim i As Integer
        ' Each line after its first occurrence is added to allDupeItems, so a line seen three
        ' times is listed there twice. List.Contains is a linear scan, so this loop's cost grows
        ' with the square of the item count.
        For i = 0 To lstCB1Result.Items.Count - 1
            If allUniqueItems.Contains(lstCB1Result.Items(i).ToString) Then allDupeItems.Add(lstCB1Result.Items(i).ToString) _
            Else allUniqueItems.Add(lstCB1Result.Items(i).ToString)
        Next
        Dim S As String
        For Each S In allDupeItems
            ' Each Remove call deletes the first matching item. A line listed twice in
            ' allDupeItems loses two copies and keeps exactly one. Example: a, a, a, b gives dupes
            ' a, a and a final list of a, b.
            lstCB1Result.Items.Remove(S)
        Next
        lstCB1Result.Sorted = False
        ' This final count reflects the deduplicated list, unlike the per-pass counts above.
        lbl1stTotal.Text = lstCB1Result.Items.Count.ToString("00000")

        ' Enabling these buttons here is what makes the 2nd filter, compare and export available
        ' only after a 1st run.
        btnComp1st.Enabled = True
        btnExport1st.Enabled = True
        btnExe2nd.Enabled = True
    End Sub

    Private Sub lstOriginal_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstOriginal.LostFocus
        ' Setting the tip to Nothing removes it, so the list shows no tip until a line is selected
        ' again.
        ToolTip1.SetToolTip(Me.lstOriginal, Nothing)
    End Sub

    Private Sub lstOriginal_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstOriginal.SelectedIndexChanged

        Try
            ' In VB, + binds tighter than &, so index 0 gives "Line Number: 1". A cleared
            ' selection (index -1) gives "Line Number: 0".
            Me.ToolTip1.ToolTipTitle = "Line Number: " & lstOriginal.SelectedIndex + 1
            ' The tip text is read from SelectedItems, indexed by SelectedValue. Any exception is
            ' caught, so a selection change never raises and the previous tip text stays.
            Me.ToolTip1.SetToolTip(Me.lstOriginal, lstOriginal.SelectedItems(lstOriginal.SelectedValue))
        Catch ex As Exception

        End Try

    End Sub

    Private Sub lstCB1Result_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstCB1Result.LostFocus
        ToolTip1.SetToolTip(Me.lstCB1Result, Nothing)
    End Sub

    Private Sub lstCB1Result_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstCB1Result.SelectedIndexChanged

        Try
            ' Same tooltip logic as lstOriginal. The number shown is the position in the result
            ' list, not in the original log.
            Me.ToolTip1.ToolTipTitle = "Line Number: " & lstCB1Result.SelectedIndex + 1
            Me.ToolTip1.SetToolTip(Me.lstCB1Result, lstCB1Result.SelectedItems(lstCB1Result.SelectedValue))
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnExportOrg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportOrg.Click
        Dim objFile As New SaveFileDialog
        With objFile
            .DefaultExt = ".txt"
            .Filter = "Log Files | *.log|Text Files | *.txt"
            .FileName = "EasyLog_Original_Log"
            .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
        End With
        If objFile.ShowDialog() = Windows.Forms.DialogResult.OK Then

            ' Same writing pattern as the 1st filter export, here applied to the unfiltered lines.
            Dim SW As New StreamWriter(objFile.FileName)
            Dim line As Object
            SW.WriteLine("***Start: EasyLog by Tormevex www.crymod.com ***")
            For Each line In lstOriginal.Items
                SW.WriteLine(line.ToString())
            Next
            SW.WriteLine("***End: EasyLog ***")
            SW.Close()
            MessageBox.Show("File Saved", "")
        End If
    End Sub

    Private Sub btnExport2nd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport2nd.Click
        Dim objFile As New SaveFileDialog
        With objFile
            .DefaultExt = ".txt"
            .Filter = "Log Files | *.log|Text Files | *.txt"
            .FileName = "EasyLog_2nd_Filter"
            .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
        End With
        If objFile.ShowDialog() = Windows.Forms.DialogResult.OK Then

            ' Same writing pattern, for the 2nd filter results.
            Dim SW As New StreamWriter(objFile.FileName)
            Dim line As Object
            SW.WriteLine("***Start: EasyLog by Tormevex www.crymod.com ***")
            For Each line In lstCB2Result.Items
                SW.WriteLine(line.ToString())
            Next
            SW.WriteLine("***End: EasyLog ***")
            SW.Close()
            MessageBox.Show("File Saved", "")
        End If
    End Sub

    ''' <summary>
    ''' Runs the 2nd filter passes, then applies the same duplicate removal and final count as the
    ''' 1st filter.
    ''' </summary>
    Private Sub btnExe2nd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExe2nd.Click

        ' The list is cleared before the index check. With cb2 at index 0 or -1, no pass runs and
        ' the list stays empty, with a count of 00000.
        lstCB2Result.Items.Clear()
        TabControl1.SelectedIndex = 2
        If cb2.SelectedIndex > 0 Then
            If ckInc2.Checked = True Then
                ''''''''''''''''''''- 2nd  ''Startswith()'''''''''''''''''''''

                Do_cb2_Startswith()

                lbl2ndTotal.Text = lstCB2Result.Items.Count.ToString("00000")

                lbl2ndTotal.Refresh()


                '''''''''''''''''''''- 2nd   ''Contains()'''''''''''''''''''''
                Do_cb2_Contains()

                lbl2ndTotal.Text = lstCB2Result.Items.Count.ToString("00000")

                lbl2ndTotal.Refresh()

                '''''''''''''''''''''2 - ''Endswith()'''''''''''''''''''''
                Do_cb2_Endswith()

                lbl2ndTotal.Text = lstCB2Result.Items.Count.ToString("00000")

                lbl2ndTotal.Refresh()
            Else
                lbl2ndTotal.Text = lstCB2Result.Items.Count.ToString("00000")
                lbl2ndTotal.Refresh()

                '''''''''''''''''''''2 - Exclude ''Startswith()'''''''''''''''''''''

                Do_cb2_Exc_Startswith()

                lbl2ndTotal.Text = lstCB2Result.Items.Count.ToString("00000")

                lbl2ndTotal.Refresh()


                '''''''''''''''''''''2 - Exclude  ''Contains()'''''''''''''''''''''
                Do_cb2_Exc_Contains()

                lbl2ndTotal.Text = lstCB2Result.Items.Count.ToString("00000")

                lbl2ndTotal.Refresh()

                '''''''''''''''''''''2 - Exclude  ''Endswith()'''''''''''''''''''''
                Do_cb2_Exc_Endswith()

                lbl2ndTotal.Text = lstCB2Result.Items.Count.ToString("00000")

                lbl2ndTotal.Refresh()
            End If
        End If

        ' Same sort-and-dedupe as btnExe1st_Click, applied to lstCB2Result.
        lstCB2Result.Sorted = True
        lstCB2Result.Refresh()

        Dim allUniqueItems As New List(Of String)
        Dim allDupeItems As New List(Of String)
        Dim i As Integer
        For i = 0 To lstCB2Result.Items.Count - 1
            If allUniqueItems.Contains(lstCB2Result.Items(i).ToString) Then allDupeItems.Add(lstCB2Result.Items(i).ToString) _
            Else allUniqueItems.Add(lstCB2Result.Items(i).ToString)
        Next
        Dim S As String
        For Each S In allDupeItems
            lstCB2Result.Items.Remove(S)
        Next
        lstCB2Result.Sorted = False
        lbl2ndTotal.Text = lstCB2Result.Items.Count.ToString("00000")

        ' Only compare and export are enabled here. The quick filter is already available once a
        ' file is open.
        btnComp2nd.Enabled = True
        btnExport2nd.Enabled = True

    End Sub

    Private Sub ckquick_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckquick.CheckedChanged
        ' Caption only; btnQuick_Click reads Checked to choose between the include and exclude
        ' passes.
        If ckquick.Checked = True Then
            ckquick.Text = "Only Show keyword Selection"
        Else
            ckquick.Text = "Exclude keyword Selection"
        End If
    End Sub

    Private Sub btnComp1st_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnComp1st.Click
        ' Shows the default instance of Form1. This button is enabled only after a 1st filter run.
        Form1.Show()
    End Sub

    Private Sub btnComp2nd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnComp2nd.Click
        ' Shows the default instance of Form2. This button is enabled only after a 2nd filter run.
        Form2.Show()
    End Sub

    Private Sub btnQuick_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuick.Click

        ' Tab 3 holds the quick results. cbquick index 0, 1 or 2 picks the starts-with, contains
        ' or ends-with pass; any other index runs no pass and leaves the list empty.
        TabControl1.SelectedIndex = 3
        lstQuick.Items.Clear()

        If ckquick.Checked = True Then
            If cbquick.SelectedIndex = 0 Then
                Do_Quick_Startswith()
                ' This repaints the label, whose text is only set after the chosen pass, further
                ' down.
                lblquickTotal.Refresh()
            End If
            If cbquick.SelectedIndex = 1 Then
                Do_Quick_contains()

                lblquickTotal.Refresh()
            End If
            If cbquick.SelectedIndex = 2 Then
                Do_Quick_endswith()
                lblquickTotal.Refresh()
            End If
        Else
            If cbquick.SelectedIndex = 0 Then
                Do_Quick_Exc_Startswith()

                lblquickTotal.Refresh()
            End If
            If cbquick.SelectedIndex = 1 Then
                Do_Quick_Exc_Contains()

                lblquickTotal.Refresh()
            End If
            If cbquick.SelectedIndex = 2 Then
                Do_Quick_Exc_Endswith()

                lblquickTotal.Refresh()
            End If
        End If
        ' The count is set before the duplicate removal below, so the label can exceed the number
        ' of lines finally listed when a line repeats.
        lblquickTotal.Text = lstQuick.Items.Count.ToString("00000")
        btnExportQuick.Enabled = True
        btnCompareQuick.Enabled = True

        ' Same sort-and-dedupe as the other runs, but no final count is written afterwards.
        lstQuick.Sorted = True
        lstQuick.Refresh()

        Dim allUniqueItems As New List(Of String)
        Dim allDupeItems As New List(Of String)
        Dim i As Integer
        For i = 0 To lstQuick.Items.Count - 1
            If allUniqueItems.Contains(lstQuick.Items(i).ToString) Then allDupeItems.Add(lstQuick.Items(i).ToString) _
            Else allUniqueItems.Add(lstQuick.Items(i).ToString)
        Next
        Dim S As String
        For Each S In allDupeItems
            lstQuick.Items.Remove(S)
        Next
        lstQuick.Sorted = False
    End Sub

    Private Sub btnExportQuick_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportQuick.Click
        Dim objFile As New SaveFileDialog
        With objFile
            .DefaultExt = ".txt"
            .Filter = "Log Files | *.log|Text Files | *.txt"
            .FileName = "EasyLog_Quick_Filter"
            .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
        End With
        If objFile.ShowDialog() = Windows.Forms.DialogResult.OK Then

            ' Same writing pattern, for the quick results.
            Dim SW As New StreamWriter(objFile.FileName)
            Dim line As Object
            SW.WriteLine("***Start: EasyLog by Tormevex www.crymod.com ***")
            For Each line In lstQuick.Items
                SW.WriteLine(line.ToString())
            Next
            SW.WriteLine("***End: EasyLog ***")
            SW.Close()
            MessageBox.Show("File Saved", "")
        End If
    End Sub
    Private Sub btnCompare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCompareQuick.Click
        ' Shows the default instance of Form3. This button is enabled only after a quick run.
        Form3.Show()
    End Sub

    ''' <summary>
    ''' Removes repeats from lstCB1Result without sorting first. Remove takes the earliest copy, so
    ''' the last occurrence keeps its place: a, b, a becomes b, a.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim allUniqueItems As New List(Of String)
        Dim allDupeItems As New List(Of String)
        Dim i As Integer
        For i = 0 To lstCB1Result.Items.Count - 1
            If allUniqueItems.Contains(lstCB1Result.Items(i).ToString) Then allDupeItems.Add(lstCB1Result.Items(i).ToString) _
            Else allUniqueItems.Add(lstCB1Result.Items(i).ToString)
        Next
        Dim S As String
        For Each S In allDupeItems
            lstCB1Result.Items.Remove(S)
        Next
    End Sub

    Private Sub lstCB2Result_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstCB2Result.LostFocus
        ToolTip1.SetToolTip(Me.lstCB2Result, Nothing)
    End Sub

    Private Sub lstCB2Result_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstCB2Result.SelectedIndexChanged

        Try
            Me.ToolTip1.ToolTipTitle = "Line Number: " & lstCB2Result.SelectedIndex + 1
            ' Same tooltip logic as the other lists, counted within lstCB2Result.
            Me.ToolTip1.SetToolTip(Me.lstCB2Result, lstCB2Result.SelectedItems(lstCB2Result.SelectedValue))
        Catch ex As Exception

        End Try
    End Sub



    Private Sub lstQuick_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstQuick.LostFocus
        ToolTip1.SetToolTip(Me.lstQuick, Nothing)
    End Sub

    Private Sub lstQuick_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstQuick.SelectedIndexChanged
        Try
            ' The position shown is within lstQuick, counted from 1.
            Me.ToolTip1.ToolTipTitle = "Line Number: " & lstQuick.SelectedIndex + 1

            Me.ToolTip1.SetToolTip(Me.lstQuick, lstQuick.SelectedItems(lstQuick.SelectedValue))
        Catch ex As Exception

        End Try
    End Sub

End Class
