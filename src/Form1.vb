''' <summary>
''' When the form loads, it selects the Journal button in one OutlookBar and the Calendar button in
''' the other.
''' </summary>
Public Class Form1

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        OutlookBar1.Buttons("Journal").Selected = True
        OutlookBar2.Buttons("Calendar").Selected = True
    End Sub


End Class
