<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEasyLog
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEasyLog))
        Me.btnOpenLogFile = New System.Windows.Forms.Button
        Me.OFDGetLog = New System.Windows.Forms.OpenFileDialog
        Me.lblTotaLines = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblReadingOrg = New System.Windows.Forms.Label
        Me.btnExport1st = New System.Windows.Forms.Button
        Me.SFDiag = New System.Windows.Forms.SaveFileDialog
        Me.txtLogFileName = New System.Windows.Forms.Label
        Me.FilterGroupBox = New System.Windows.Forms.GroupBox
        Me.btnExe2nd = New System.Windows.Forms.Button
        Me.btnExe1st = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.ckInc2 = New System.Windows.Forms.CheckBox
        Me.ckInc1 = New System.Windows.Forms.CheckBox
        Me.cb2 = New System.Windows.Forms.ComboBox
        Me.cb1 = New System.Windows.Forms.ComboBox
        Me.ckquick = New System.Windows.Forms.CheckBox
        Me.txtKeyWord = New System.Windows.Forms.TextBox
        Me.cbquick = New System.Windows.Forms.ComboBox
        Me.gbResults = New System.Windows.Forms.GroupBox
        Me.lblBlanks = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.lblstatus = New System.Windows.Forms.Label
        Me.lblOriginalLines = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.lblCriteria = New System.Windows.Forms.Label
        Me.lblUserinivalue = New System.Windows.Forms.Label
        Me.lstOriginal = New System.Windows.Forms.ListBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lstCB1Result = New System.Windows.Forms.ListBox
        Me.lstCB2Result = New System.Windows.Forms.ListBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Label8 = New System.Windows.Forms.Label
        Me.btnExportOrg = New System.Windows.Forms.Button
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.btnComp1st = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.lblReading1st = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.lbl1stTotal = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.btnComp2nd = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblReading2nd = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lbl2ndTotal = New System.Windows.Forms.Label
        Me.btnExport2nd = New System.Windows.Forms.Button
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.btnCompareQuick = New System.Windows.Forms.Button
        Me.btnExportQuick = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblReadingquick = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.lblquickTotal = New System.Windows.Forms.Label
        Me.lstQuick = New System.Windows.Forms.ListBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnQuick = New System.Windows.Forms.Button
        Me.FilterGroupBox.SuspendLayout()
        Me.gbResults.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOpenLogFile
        '
        Me.btnOpenLogFile.Image = CType(resources.GetObject("btnOpenLogFile.Image"), System.Drawing.Image)
        Me.btnOpenLogFile.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOpenLogFile.Location = New System.Drawing.Point(9, 6)
        Me.btnOpenLogFile.Name = "btnOpenLogFile"
        Me.btnOpenLogFile.Size = New System.Drawing.Size(149, 27)
        Me.btnOpenLogFile.TabIndex = 0
        Me.btnOpenLogFile.Text = "Open Log File"
        Me.btnOpenLogFile.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnOpenLogFile.UseVisualStyleBackColor = True
        '
        'OFDGetLog
        '
        Me.OFDGetLog.Filter = "Log Files |*.log"
        '
        'lblTotaLines
        '
        Me.lblTotaLines.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTotaLines.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblTotaLines.Location = New System.Drawing.Point(277, 403)
        Me.lblTotaLines.Name = "lblTotaLines"
        Me.lblTotaLines.Size = New System.Drawing.Size(60, 15)
        Me.lblTotaLines.TabIndex = 5
        Me.lblTotaLines.Text = "00000"
        Me.lblTotaLines.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(6, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(124, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Original Number Of Lines"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(343, 404)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Reading Line"
        '
        'lblReadingOrg
        '
        Me.lblReadingOrg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblReadingOrg.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblReadingOrg.Location = New System.Drawing.Point(414, 404)
        Me.lblReadingOrg.Name = "lblReadingOrg"
        Me.lblReadingOrg.Size = New System.Drawing.Size(60, 15)
        Me.lblReadingOrg.TabIndex = 9
        Me.lblReadingOrg.Text = "00000"
        Me.lblReadingOrg.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnExport1st
        '
        Me.btnExport1st.Enabled = False
        Me.btnExport1st.Image = CType(resources.GetObject("btnExport1st.Image"), System.Drawing.Image)
        Me.btnExport1st.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExport1st.Location = New System.Drawing.Point(0, 397)
        Me.btnExport1st.Name = "btnExport1st"
        Me.btnExport1st.Size = New System.Drawing.Size(152, 27)
        Me.btnExport1st.TabIndex = 16
        Me.btnExport1st.Text = "Export Filtered Result"
        Me.btnExport1st.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnExport1st.UseVisualStyleBackColor = True
        '
        'txtLogFileName
        '
        Me.txtLogFileName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLogFileName.Location = New System.Drawing.Point(164, 8)
        Me.txtLogFileName.Name = "txtLogFileName"
        Me.txtLogFileName.Size = New System.Drawing.Size(614, 23)
        Me.txtLogFileName.TabIndex = 18
        Me.txtLogFileName.Text = "<- Select Log File"
        Me.txtLogFileName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FilterGroupBox
        '
        Me.FilterGroupBox.Controls.Add(Me.btnExe2nd)
        Me.FilterGroupBox.Controls.Add(Me.btnExe1st)
        Me.FilterGroupBox.Controls.Add(Me.Label4)
        Me.FilterGroupBox.Controls.Add(Me.ckInc2)
        Me.FilterGroupBox.Controls.Add(Me.ckInc1)
        Me.FilterGroupBox.Controls.Add(Me.cb2)
        Me.FilterGroupBox.Controls.Add(Me.cb1)
        Me.FilterGroupBox.Enabled = False
        Me.FilterGroupBox.Location = New System.Drawing.Point(9, 39)
        Me.FilterGroupBox.Name = "FilterGroupBox"
        Me.FilterGroupBox.Size = New System.Drawing.Size(384, 108)
        Me.FilterGroupBox.TabIndex = 19
        Me.FilterGroupBox.TabStop = False
        Me.FilterGroupBox.Text = "Standard Filters"
        '
        'btnExe2nd
        '
        Me.btnExe2nd.Image = CType(resources.GetObject("btnExe2nd.Image"), System.Drawing.Image)
        Me.btnExe2nd.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExe2nd.Location = New System.Drawing.Point(222, 18)
        Me.btnExe2nd.Name = "btnExe2nd"
        Me.btnExe2nd.Size = New System.Drawing.Size(125, 27)
        Me.btnExe2nd.TabIndex = 53
        Me.btnExe2nd.Text = "Execute 2nd Filter"
        Me.btnExe2nd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnExe2nd.UseVisualStyleBackColor = True
        '
        'btnExe1st
        '
        Me.btnExe1st.Image = CType(resources.GetObject("btnExe1st.Image"), System.Drawing.Image)
        Me.btnExe1st.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExe1st.Location = New System.Drawing.Point(20, 18)
        Me.btnExe1st.Name = "btnExe1st"
        Me.btnExe1st.Size = New System.Drawing.Size(125, 27)
        Me.btnExe1st.TabIndex = 24
        Me.btnExe1st.Text = "Execute 1st Filter"
        Me.btnExe1st.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnExe1st.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(168, 55)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(28, 13)
        Me.Label4.TabIndex = 24
        Me.Label4.Text = "then"
        '
        'ckInc2
        '
        Me.ckInc2.AutoSize = True
        Me.ckInc2.Checked = True
        Me.ckInc2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckInc2.Location = New System.Drawing.Point(208, 51)
        Me.ckInc2.Name = "ckInc2"
        Me.ckInc2.Size = New System.Drawing.Size(149, 17)
        Me.ckInc2.TabIndex = 35
        Me.ckInc2.Text = "Only Show Filter Selection"
        Me.ckInc2.UseVisualStyleBackColor = True
        '
        'ckInc1
        '
        Me.ckInc1.AutoSize = True
        Me.ckInc1.Checked = True
        Me.ckInc1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckInc1.Location = New System.Drawing.Point(10, 51)
        Me.ckInc1.Name = "ckInc1"
        Me.ckInc1.Size = New System.Drawing.Size(149, 17)
        Me.ckInc1.TabIndex = 34
        Me.ckInc1.Text = "Only Show Filter Selection"
        Me.ckInc1.UseVisualStyleBackColor = True
        '
        'cb2
        '
        Me.cb2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cb2.FormattingEnabled = True
        Me.cb2.Location = New System.Drawing.Point(222, 74)
        Me.cb2.Name = "cb2"
        Me.cb2.Size = New System.Drawing.Size(125, 21)
        Me.cb2.TabIndex = 28
        '
        'cb1
        '
        Me.cb1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cb1.FormattingEnabled = True
        Me.cb1.Location = New System.Drawing.Point(20, 74)
        Me.cb1.Name = "cb1"
        Me.cb1.Size = New System.Drawing.Size(125, 21)
        Me.cb1.TabIndex = 27
        '
        'ckquick
        '
        Me.ckquick.AutoSize = True
        Me.ckquick.Checked = True
        Me.ckquick.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckquick.Enabled = False
        Me.ckquick.Location = New System.Drawing.Point(17, 51)
        Me.ckquick.Name = "ckquick"
        Me.ckquick.Size = New System.Drawing.Size(168, 17)
        Me.ckquick.TabIndex = 38
        Me.ckquick.Text = "Only Show Keyword Selection"
        Me.ckquick.UseVisualStyleBackColor = True
        '
        'txtKeyWord
        '
        Me.txtKeyWord.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtKeyWord.Enabled = False
        Me.txtKeyWord.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKeyWord.Location = New System.Drawing.Point(17, 73)
        Me.txtKeyWord.MinimumSize = New System.Drawing.Size(2, 16)
        Me.txtKeyWord.Multiline = True
        Me.txtKeyWord.Name = "txtKeyWord"
        Me.txtKeyWord.Size = New System.Drawing.Size(324, 21)
        Me.txtKeyWord.TabIndex = 33
        Me.txtKeyWord.WordWrap = False
        '
        'cbquick
        '
        Me.cbquick.Enabled = False
        Me.cbquick.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbquick.FormattingEnabled = True
        Me.cbquick.Items.AddRange(New Object() {"StartsWith", "Contains", "EndsWith"})
        Me.cbquick.Location = New System.Drawing.Point(37, 22)
        Me.cbquick.Name = "cbquick"
        Me.cbquick.Size = New System.Drawing.Size(125, 21)
        Me.cbquick.TabIndex = 32
        '
        'gbResults
        '
        Me.gbResults.Controls.Add(Me.lblBlanks)
        Me.gbResults.Controls.Add(Me.Label14)
        Me.gbResults.Controls.Add(Me.lblstatus)
        Me.gbResults.Controls.Add(Me.lblOriginalLines)
        Me.gbResults.Controls.Add(Me.Label10)
        Me.gbResults.Controls.Add(Me.Label9)
        Me.gbResults.Controls.Add(Me.lblCriteria)
        Me.gbResults.Controls.Add(Me.lblUserinivalue)
        Me.gbResults.Controls.Add(Me.Label2)
        Me.gbResults.Enabled = False
        Me.gbResults.Location = New System.Drawing.Point(12, 609)
        Me.gbResults.Name = "gbResults"
        Me.gbResults.Size = New System.Drawing.Size(766, 53)
        Me.gbResults.TabIndex = 22
        Me.gbResults.TabStop = False
        Me.gbResults.Text = "Results"
        '
        'lblBlanks
        '
        Me.lblBlanks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBlanks.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblBlanks.Location = New System.Drawing.Point(136, 33)
        Me.lblBlanks.Name = "lblBlanks"
        Me.lblBlanks.Size = New System.Drawing.Size(60, 15)
        Me.lblBlanks.TabIndex = 50
        Me.lblBlanks.Text = "00000"
        Me.lblBlanks.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(19, 34)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(111, 13)
        Me.Label14.TabIndex = 49
        Me.Label14.Text = "Blank Lines Removed"
        '
        'lblstatus
        '
        Me.lblstatus.Location = New System.Drawing.Point(265, 15)
        Me.lblstatus.Name = "lblstatus"
        Me.lblstatus.Size = New System.Drawing.Size(495, 14)
        Me.lblstatus.TabIndex = 48
        Me.lblstatus.Text = "Idle"
        '
        'lblOriginalLines
        '
        Me.lblOriginalLines.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblOriginalLines.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblOriginalLines.Location = New System.Drawing.Point(136, 14)
        Me.lblOriginalLines.Name = "lblOriginalLines"
        Me.lblOriginalLines.Size = New System.Drawing.Size(60, 15)
        Me.lblOriginalLines.TabIndex = 46
        Me.lblOriginalLines.Text = "00000"
        Me.lblOriginalLines.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(216, 15)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(46, 13)
        Me.Label10.TabIndex = 47
        Me.Label10.Text = "Status:  "
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(213, 33)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(46, 13)
        Me.Label9.TabIndex = 46
        Me.Label9.Text = "Filtering:"
        '
        'lblCriteria
        '
        Me.lblCriteria.ForeColor = System.Drawing.Color.Navy
        Me.lblCriteria.Location = New System.Drawing.Point(265, 33)
        Me.lblCriteria.Name = "lblCriteria"
        Me.lblCriteria.Size = New System.Drawing.Size(56, 13)
        Me.lblCriteria.TabIndex = 45
        Me.lblCriteria.Text = "None"
        Me.lblCriteria.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblUserinivalue
        '
        Me.lblUserinivalue.ForeColor = System.Drawing.Color.Navy
        Me.lblUserinivalue.Location = New System.Drawing.Point(329, 33)
        Me.lblUserinivalue.Name = "lblUserinivalue"
        Me.lblUserinivalue.Size = New System.Drawing.Size(431, 13)
        Me.lblUserinivalue.TabIndex = 44
        Me.lblUserinivalue.Text = "Idle"
        '
        'lstOriginal
        '
        Me.lstOriginal.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstOriginal.FormattingEnabled = True
        Me.lstOriginal.Location = New System.Drawing.Point(0, 0)
        Me.lstOriginal.Name = "lstOriginal"
        Me.lstOriginal.Size = New System.Drawing.Size(759, 390)
        Me.lstOriginal.TabIndex = 44
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 5000
        Me.ToolTip1.InitialDelay = 50
        Me.ToolTip1.ReshowDelay = 100
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip1.UseAnimation = False
        Me.ToolTip1.UseFading = False
        '
        'lstCB1Result
        '
        Me.lstCB1Result.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstCB1Result.FormattingEnabled = True
        Me.lstCB1Result.Location = New System.Drawing.Point(0, 0)
        Me.lstCB1Result.Name = "lstCB1Result"
        Me.lstCB1Result.Size = New System.Drawing.Size(759, 390)
        Me.lstCB1Result.TabIndex = 48
        '
        'lstCB2Result
        '
        Me.lstCB2Result.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstCB2Result.FormattingEnabled = True
        Me.lstCB2Result.Location = New System.Drawing.Point(0, 0)
        Me.lstCB2Result.Name = "lstCB2Result"
        Me.lstCB2Result.Size = New System.Drawing.Size(759, 390)
        Me.lstCB2Result.TabIndex = 50
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(15, 153)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(767, 450)
        Me.TabControl1.TabIndex = 52
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.btnExportOrg)
        Me.TabPage1.Controls.Add(Me.lstOriginal)
        Me.TabPage1.Controls.Add(Me.lblTotaLines)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.lblReadingOrg)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(759, 424)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Original Log File"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(158, 404)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(113, 13)
        Me.Label8.TabIndex = 47
        Me.Label8.Text = "Total Number Of Lines"
        '
        'btnExportOrg
        '
        Me.btnExportOrg.Enabled = False
        Me.btnExportOrg.Image = CType(resources.GetObject("btnExportOrg.Image"), System.Drawing.Image)
        Me.btnExportOrg.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExportOrg.Location = New System.Drawing.Point(0, 397)
        Me.btnExportOrg.Name = "btnExportOrg"
        Me.btnExportOrg.Size = New System.Drawing.Size(152, 27)
        Me.btnExportOrg.TabIndex = 45
        Me.btnExportOrg.Text = "Export Filtered Result"
        Me.btnExportOrg.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnExportOrg.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.btnComp1st)
        Me.TabPage2.Controls.Add(Me.Label11)
        Me.TabPage2.Controls.Add(Me.lblReading1st)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.lbl1stTotal)
        Me.TabPage2.Controls.Add(Me.lstCB1Result)
        Me.TabPage2.Controls.Add(Me.btnExport1st)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(759, 424)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Log File After 1st Filter"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'btnComp1st
        '
        Me.btnComp1st.Enabled = False
        Me.btnComp1st.Image = CType(resources.GetObject("btnComp1st.Image"), System.Drawing.Image)
        Me.btnComp1st.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnComp1st.Location = New System.Drawing.Point(499, 397)
        Me.btnComp1st.Name = "btnComp1st"
        Me.btnComp1st.Size = New System.Drawing.Size(152, 27)
        Me.btnComp1st.TabIndex = 53
        Me.btnComp1st.Text = "Compare"
        Me.btnComp1st.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnComp1st.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(343, 404)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(70, 13)
        Me.Label11.TabIndex = 52
        Me.Label11.Text = "Reading Line"
        '
        'lblReading1st
        '
        Me.lblReading1st.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblReading1st.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblReading1st.Location = New System.Drawing.Point(414, 404)
        Me.lblReading1st.Name = "lblReading1st"
        Me.lblReading1st.Size = New System.Drawing.Size(60, 15)
        Me.lblReading1st.TabIndex = 51
        Me.lblReading1st.Text = "00000"
        Me.lblReading1st.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(158, 404)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(111, 13)
        Me.Label12.TabIndex = 50
        Me.Label12.Text = "New Number Of Lines"
        '
        'lbl1stTotal
        '
        Me.lbl1stTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl1stTotal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl1stTotal.Location = New System.Drawing.Point(277, 403)
        Me.lbl1stTotal.Name = "lbl1stTotal"
        Me.lbl1stTotal.Size = New System.Drawing.Size(60, 15)
        Me.lbl1stTotal.TabIndex = 49
        Me.lbl1stTotal.Text = "00000"
        Me.lbl1stTotal.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.btnComp2nd)
        Me.TabPage3.Controls.Add(Me.Label3)
        Me.TabPage3.Controls.Add(Me.lblReading2nd)
        Me.TabPage3.Controls.Add(Me.Label5)
        Me.TabPage3.Controls.Add(Me.lbl2ndTotal)
        Me.TabPage3.Controls.Add(Me.btnExport2nd)
        Me.TabPage3.Controls.Add(Me.lstCB2Result)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(759, 424)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Log File After 2nd Filter"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'btnComp2nd
        '
        Me.btnComp2nd.Enabled = False
        Me.btnComp2nd.Image = CType(resources.GetObject("btnComp2nd.Image"), System.Drawing.Image)
        Me.btnComp2nd.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnComp2nd.Location = New System.Drawing.Point(499, 397)
        Me.btnComp2nd.Name = "btnComp2nd"
        Me.btnComp2nd.Size = New System.Drawing.Size(152, 27)
        Me.btnComp2nd.TabIndex = 56
        Me.btnComp2nd.Text = "Compare"
        Me.btnComp2nd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnComp2nd.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(343, 404)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 13)
        Me.Label3.TabIndex = 55
        Me.Label3.Text = "Reading Line"
        '
        'lblReading2nd
        '
        Me.lblReading2nd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblReading2nd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblReading2nd.Location = New System.Drawing.Point(414, 404)
        Me.lblReading2nd.Name = "lblReading2nd"
        Me.lblReading2nd.Size = New System.Drawing.Size(60, 15)
        Me.lblReading2nd.TabIndex = 54
        Me.lblReading2nd.Text = "00000"
        Me.lblReading2nd.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(158, 404)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(113, 13)
        Me.Label5.TabIndex = 53
        Me.Label5.Text = "Total Number Of Lines"
        '
        'lbl2ndTotal
        '
        Me.lbl2ndTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl2ndTotal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl2ndTotal.Location = New System.Drawing.Point(277, 403)
        Me.lbl2ndTotal.Name = "lbl2ndTotal"
        Me.lbl2ndTotal.Size = New System.Drawing.Size(60, 15)
        Me.lbl2ndTotal.TabIndex = 52
        Me.lbl2ndTotal.Text = "00000"
        Me.lbl2ndTotal.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnExport2nd
        '
        Me.btnExport2nd.Enabled = False
        Me.btnExport2nd.Image = CType(resources.GetObject("btnExport2nd.Image"), System.Drawing.Image)
        Me.btnExport2nd.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExport2nd.Location = New System.Drawing.Point(0, 397)
        Me.btnExport2nd.Name = "btnExport2nd"
        Me.btnExport2nd.Size = New System.Drawing.Size(152, 27)
        Me.btnExport2nd.TabIndex = 51
        Me.btnExport2nd.Text = "Export Filtered Result"
        Me.btnExport2nd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnExport2nd.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.btnCompareQuick)
        Me.TabPage4.Controls.Add(Me.btnExportQuick)
        Me.TabPage4.Controls.Add(Me.Label6)
        Me.TabPage4.Controls.Add(Me.lblReadingquick)
        Me.TabPage4.Controls.Add(Me.Label13)
        Me.TabPage4.Controls.Add(Me.lblquickTotal)
        Me.TabPage4.Controls.Add(Me.lstQuick)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(759, 424)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Quick Filter"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'btnCompareQuick
        '
        Me.btnCompareQuick.Enabled = False
        Me.btnCompareQuick.Image = CType(resources.GetObject("btnCompareQuick.Image"), System.Drawing.Image)
        Me.btnCompareQuick.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCompareQuick.Location = New System.Drawing.Point(499, 397)
        Me.btnCompareQuick.Name = "btnCompareQuick"
        Me.btnCompareQuick.Size = New System.Drawing.Size(152, 27)
        Me.btnCompareQuick.TabIndex = 61
        Me.btnCompareQuick.Text = "Compare"
        Me.btnCompareQuick.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnCompareQuick.UseVisualStyleBackColor = True
        '
        'btnExportQuick
        '
        Me.btnExportQuick.Enabled = False
        Me.btnExportQuick.Image = CType(resources.GetObject("btnExportQuick.Image"), System.Drawing.Image)
        Me.btnExportQuick.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExportQuick.Location = New System.Drawing.Point(0, 397)
        Me.btnExportQuick.Name = "btnExportQuick"
        Me.btnExportQuick.Size = New System.Drawing.Size(152, 27)
        Me.btnExportQuick.TabIndex = 60
        Me.btnExportQuick.Text = "Export Filtered Result"
        Me.btnExportQuick.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnExportQuick.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(343, 404)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(70, 13)
        Me.Label6.TabIndex = 59
        Me.Label6.Text = "Reading Line"
        '
        'lblReadingquick
        '
        Me.lblReadingquick.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblReadingquick.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblReadingquick.Location = New System.Drawing.Point(414, 404)
        Me.lblReadingquick.Name = "lblReadingquick"
        Me.lblReadingquick.Size = New System.Drawing.Size(60, 15)
        Me.lblReadingquick.TabIndex = 58
        Me.lblReadingquick.Text = "00000"
        Me.lblReadingquick.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(158, 404)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(113, 13)
        Me.Label13.TabIndex = 57
        Me.Label13.Text = "Total Number Of Lines"
        '
        'lblquickTotal
        '
        Me.lblquickTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblquickTotal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblquickTotal.Location = New System.Drawing.Point(277, 403)
        Me.lblquickTotal.Name = "lblquickTotal"
        Me.lblquickTotal.Size = New System.Drawing.Size(60, 15)
        Me.lblquickTotal.TabIndex = 56
        Me.lblquickTotal.Text = "00000"
        Me.lblquickTotal.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lstQuick
        '
        Me.lstQuick.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstQuick.FormattingEnabled = True
        Me.lstQuick.Location = New System.Drawing.Point(0, 0)
        Me.lstQuick.Name = "lstQuick"
        Me.lstQuick.Size = New System.Drawing.Size(759, 390)
        Me.lstQuick.TabIndex = 45
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnQuick)
        Me.GroupBox1.Controls.Add(Me.ckquick)
        Me.GroupBox1.Controls.Add(Me.txtKeyWord)
        Me.GroupBox1.Controls.Add(Me.cbquick)
        Me.GroupBox1.Location = New System.Drawing.Point(422, 39)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(356, 108)
        Me.GroupBox1.TabIndex = 53
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Quick Filter"
        '
        'btnQuick
        '
        Me.btnQuick.Enabled = False
        Me.btnQuick.Image = CType(resources.GetObject("btnQuick.Image"), System.Drawing.Image)
        Me.btnQuick.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnQuick.Location = New System.Drawing.Point(193, 18)
        Me.btnQuick.Name = "btnQuick"
        Me.btnQuick.Size = New System.Drawing.Size(148, 27)
        Me.btnQuick.TabIndex = 54
        Me.btnQuick.Text = "Execute Quick Filter"
        Me.btnQuick.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnQuick.UseVisualStyleBackColor = True
        '
        'frmEasyLog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(794, 674)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.gbResults)
        Me.Controls.Add(Me.FilterGroupBox)
        Me.Controls.Add(Me.txtLogFileName)
        Me.Controls.Add(Me.btnOpenLogFile)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmEasyLog"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "EasyLog by Tormevex"
        Me.FilterGroupBox.ResumeLayout(False)
        Me.FilterGroupBox.PerformLayout()
        Me.gbResults.ResumeLayout(False)
        Me.gbResults.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnOpenLogFile As System.Windows.Forms.Button
    Friend WithEvents OFDGetLog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents lblTotaLines As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblReadingOrg As System.Windows.Forms.Label
    Friend WithEvents btnExport1st As System.Windows.Forms.Button
    Friend WithEvents SFDiag As System.Windows.Forms.SaveFileDialog
    Friend WithEvents txtLogFileName As System.Windows.Forms.Label
    Friend WithEvents FilterGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents gbResults As System.Windows.Forms.GroupBox
    Friend WithEvents cb2 As System.Windows.Forms.ComboBox
    Friend WithEvents cb1 As System.Windows.Forms.ComboBox
    Friend WithEvents txtKeyWord As System.Windows.Forms.TextBox
    Friend WithEvents cbquick As System.Windows.Forms.ComboBox
    Friend WithEvents ckInc1 As System.Windows.Forms.CheckBox
    Friend WithEvents ckquick As System.Windows.Forms.CheckBox
    Friend WithEvents ckInc2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnExe1st As System.Windows.Forms.Button
    Friend WithEvents lstOriginal As System.Windows.Forms.ListBox
    Friend WithEvents lblUserinivalue As System.Windows.Forms.Label
    Friend WithEvents lblCriteria As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lstCB1Result As System.Windows.Forms.ListBox
    Friend WithEvents lstCB2Result As System.Windows.Forms.ListBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents btnExportOrg As System.Windows.Forms.Button
    Friend WithEvents btnExport2nd As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblOriginalLines As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lbl1stTotal As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbl2ndTotal As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lblBlanks As System.Windows.Forms.Label
    Friend WithEvents lblstatus As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lblReading1st As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblReading2nd As System.Windows.Forms.Label
    Friend WithEvents btnExe2nd As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnQuick As System.Windows.Forms.Button
    Friend WithEvents btnComp1st As System.Windows.Forms.Button
    Friend WithEvents btnComp2nd As System.Windows.Forms.Button
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents lstQuick As System.Windows.Forms.ListBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblReadingquick As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lblquickTotal As System.Windows.Forms.Label
    Friend WithEvents btnCompareQuick As System.Windows.Forms.Button
    Friend WithEvents btnExportQuick As System.Windows.Forms.Button
End Class
