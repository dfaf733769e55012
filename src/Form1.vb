''' <summary>
''' The Compare window of "Log File After 1st Filter": the original log beside the 1st filter's
''' result, each list headed by the name of its tab. Form2 and Form3 share this layout and show
''' other lists. The lines are taken as they stand when the window opens.
''' </summary>
Public Class Form1
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillLists()
    End Sub

    Protected Overridable Sub FillLists()
        ShowLists(frmEasyLog.TabPage1, frmEasyLog.lstOriginal, frmEasyLog.TabPage2, frmEasyLog.lstCB1Result)
    End Sub

    Protected Sub ShowLists(ByVal inputTab As TabPage, ByVal input As ListBox, ByVal resultTab As TabPage, ByVal result As ListBox)
        lblInput.Text = inputTab.Text
        lstInput.Items.AddRange(input.Items)
        lblResult.Text = resultTab.Text
        lstResult.Items.AddRange(result.Items)
    End Sub
End Class
