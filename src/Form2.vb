''' <summary>
''' The Compare window of "Log File After 2nd Filter": the 1st filter's result, which the 2nd
''' filter reads, beside the 2nd filter's result.
''' </summary>
Public Class Form2
    Inherits Form1

    Protected Overrides Sub FillLists()
        ShowLists(frmEasyLog.TabPage2, frmEasyLog.lstCB1Result, frmEasyLog.TabPage3, frmEasyLog.lstCB2Result)
    End Sub
End Class
