<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.lblInput = New System.Windows.Forms.Label
        Me.lblResult = New System.Windows.Forms.Label
        Me.lstInput = New System.Windows.Forms.ListBox
        Me.lstResult = New System.Windows.Forms.ListBox
        Me.SuspendLayout()
        '
        'lblInput
        '
        Me.lblInput.AutoSize = True
        Me.lblInput.Location = New System.Drawing.Point(9, 9)
        Me.lblInput.Name = "lblInput"
        Me.lblInput.Size = New System.Drawing.Size(0, 13)
        Me.lblInput.TabIndex = 0
        '
        'lblResult
        '
        Me.lblResult.AutoSize = True
        Me.lblResult.Location = New System.Drawing.Point(400, 9)
        Me.lblResult.Name = "lblResult"
        Me.lblResult.Size = New System.Drawing.Size(0, 13)
        Me.lblResult.TabIndex = 1
        '
        'lstInput
        '
        Me.lstInput.FormattingEnabled = True
        Me.lstInput.HorizontalScrollbar = True
        Me.lstInput.Location = New System.Drawing.Point(12, 28)
        Me.lstInput.Name = "lstInput"
        Me.lstInput.Size = New System.Drawing.Size(380, 524)
        Me.lstInput.TabIndex = 2
        '
        'lstResult
        '
        Me.lstResult.FormattingEnabled = True
        Me.lstResult.HorizontalScrollbar = True
        Me.lstResult.Location = New System.Drawing.Point(403, 28)
        Me.lstResult.Name = "lstResult"
        Me.lstResult.Size = New System.Drawing.Size(380, 524)
        Me.lstResult.TabIndex = 3
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(794, 564)
        Me.Controls.Add(Me.lstResult)
        Me.Controls.Add(Me.lstInput)
        Me.Controls.Add(Me.lblResult)
        Me.Controls.Add(Me.lblInput)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Compare"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblInput As System.Windows.Forms.Label
    Friend WithEvents lblResult As System.Windows.Forms.Label
    Friend WithEvents lstInput As System.Windows.Forms.ListBox
    Friend WithEvents lstResult As System.Windows.Forms.ListBox
End Class
