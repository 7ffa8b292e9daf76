' Each test opens Form1 as the program does (Form1_Load runs on Show) and reads what its bars painted.
Public Class Form1Tests

    Private Shared Function OpenForm() As Form1
        Dim form As New Form1()
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ' The colour painted in the middle of a bar's row, near its right edge, clear of icon and text.
    Private Shared Function RowColor(ByVal bar As OutlookBar, ByVal row As Integer) As Integer
        Using bitmap As New Bitmap(bar.Width, bar.Height)
            bar.DrawToBitmap(bitmap, New Rectangle(0, 0, bar.Width, bar.Height))
            Return bitmap.GetPixel(bar.Width - 3, row * bar.ButtonHeight + bar.ButtonHeight \ 2).ToArgb()
        End Using
    End Function

    Private Shared Sub AssertBetween(ByVal painted As Integer, ByVal top As Color, ByVal bottom As Color)
        Dim c As Color = Color.FromArgb(painted)
        Assert.InRange(c.R, Math.Min(top.R, bottom.R), Math.Max(top.R, bottom.R))
        Assert.InRange(c.G, Math.Min(top.G, bottom.G), Math.Max(top.G, bottom.G))
        Assert.InRange(c.B, Math.Min(top.B, bottom.B), Math.Max(top.B, bottom.B))
    End Sub

    Private Shared Function IsGrey(ByVal painted As Integer) As Boolean
        Dim c As Color = Color.FromArgb(painted)
        Return c.R = c.G AndAlso c.G = c.B
    End Function

    <Fact>
    Public Sub WindowShowsFourBarsOfEightButtonsInTheirStyles()
        Using form As Form1 = OpenForm()
            For Each bar As OutlookBar In {form.OutlookBar1, form.OutlookBar2, form.OutlookBar3, form.OutlookBar4}
                Assert.True(bar.Visible)
                Assert.Equal(8, bar.Buttons.Count)
            Next
            ' OutlookBar3 is Custom: its passive row lies in its own passive colours.
            AssertBetween(RowColor(form.OutlookBar3, 0), form.OutlookBar3.ButtonColorPassiveTop, form.OutlookBar3.ButtonColorPassiveBottom)
            ' OutlookBar4 (Outlook2003) and OutlookBar2 (Outlook2007) paint fixed colours of their own,
            ' not the grey ButtonColor properties the designer gave them.
            Dim outlook2003 As Integer = RowColor(form.OutlookBar4, 0)
            Dim outlook2007 As Integer = RowColor(form.OutlookBar2, 0)
            Assert.NotEqual(outlook2003, outlook2007)
            Assert.False(IsGrey(outlook2003))
            Assert.False(IsGrey(outlook2007))
        End Using
    End Sub

    <Fact>
    Public Sub LoadSelectsCalendarAndJournal()
        Using form As Form1 = OpenForm()
            For Each button As OutlookBarButton In form.OutlookBar2.Buttons
                Assert.Equal(button.Text = "Calendar", button.Selected)
            Next
            For Each button As OutlookBarButton In form.OutlookBar1.Buttons
                Assert.Equal(button.Text = "Journal", button.Selected)
            Next
            ' Calendar's row is painted in the selected colours, not in Mail's passive ones.
            Assert.NotEqual(RowColor(form.OutlookBar2, 0), RowColor(form.OutlookBar2, 1))
        End Using
    End Sub

    <Fact>
    Public Sub SelectingByTextClearsTheBarsFormerSelection()
        Using form As Form1 = OpenForm()
            Dim bar As OutlookBar = form.OutlookBar2
            Dim passive As Integer = RowColor(bar, 0), selected As Integer = RowColor(bar, 1)
            Dim repainted As Boolean = False
            AddHandler bar.Invalidated, Sub() repainted = True
            bar.Buttons("Tasks").Selected = True
            Assert.True(repainted)
            Assert.False(bar.Buttons("Calendar").Selected)
            Assert.True(form.OutlookBar1.Buttons("Journal").Selected)
            Assert.Equal(passive, RowColor(bar, 1))
            Assert.Equal(selected, RowColor(bar, 3))
            Assert.Null(bar.Buttons("no such text"))
        End Using
    End Sub
End Class
