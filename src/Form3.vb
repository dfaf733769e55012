''' <summary>
''' The Compare window of "Quick Filter": the original log beside the quick filter's result.
''' </summary>
Public Class Form3
    Inherits Form1

    Protected Overrides Sub FillLists()
        ShowLists(frmEasyLog.TabPage1, frmEasyLog.lstOriginal, frmEasyLog.TabPage4, frmEasyLog.lstQuick)
    End Sub
End Class
