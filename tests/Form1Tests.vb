' Each test opens Form1 as the program does (Form1_Load runs on Show) and reads what its bars painted.
Public Class Form1Tests

    ''' <summary>
    ''' DoEvents lets the queued show, load and paint messages run before a test reads the bars.
    ''' </summary>
    Private Shared Function OpenForm() As Form1
        Dim form As New Form1()
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    Private Shared Function PaintedAt(ByVal bar As OutlookBar, ByVal x As Integer, ByVal y As Integer) As Integer
        Using bitmap As New Bitmap(bar.Width, bar.Height)
            ' DrawToBitmap renders the bar's current state into memory, whether or not the window
            ' is covered.
            bar.DrawToBitmap(bitmap, New Rectangle(0, 0, bar.Width, bar.Height))
            Return bitmap.GetPixel(x, y).ToArgb()
        End Using
    End Function

    ' The colour painted in the middle of a bar's row, near its right edge, clear of icon and text.
    Private Shared Function RowColor(ByVal bar As OutlookBar, ByVal row As Integer) As Integer
        ' Width - 3 sits inside the bar's one-pixel outer border and right of any icon or short
        ' text; e.g. with ButtonHeight 30, row 2 is sampled at y = 75.
        Return PaintedAt(bar, bar.Width - 3, row * bar.ButtonHeight + bar.ButtonHeight \ 2)
    End Function

    ' Hands the bar a mouse event the way Windows Forms does on real input.
    Private Shared Sub Mouse(ByVal bar As OutlookBar, ByVal handler As String,
                             Optional ByVal button As MouseButtons = MouseButtons.None, Optional ByVal x As Integer = 0, Optional ByVal y As Integer = 0)
        ' The On* handlers are Protected, so they are found on Control by name and invoked through
        ' reflection, which dispatches to OutlookBar's overrides; OnMouseLeave accepts the
        ' MouseEventArgs because it derives from EventArgs.
        GetType(Control).GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(bar, {New MouseEventArgs(button, 1, x, y, 0)})
    End Sub

    Private Shared Sub AssertBetween(ByVal painted As Integer, ByVal top As Color, ByVal bottom As Color)
        Dim c As Color = Color.FromArgb(painted)
        ' A vertical gradient's middle pixel lies, channel by channel, between its two end
        ' colours; Min and Max allow either end to be darker.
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
                ' Holds only if exactly the button titled Calendar is selected and every other
                ' button of the bar is not.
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
            ' Sampled before the change: row 0 (Mail) passive, row 1 (Calendar) selected, with no
            ' button hovered.
            Dim passive As Integer = RowColor(bar, 0), selected As Integer = RowColor(bar, 1)
            Dim repainted As Boolean = False
            ' Invalidated is raised by the Selected setter's call to Owner.Invalidate.
            AddHandler bar.Invalidated, Sub() repainted = True
            bar.Buttons("Tasks").Selected = True
            Assert.True(repainted)
            Assert.False(bar.Buttons("Calendar").Selected)
            ' Selection is per bar, since the setter only clears buttons of the same Owner.
            Assert.True(form.OutlookBar1.Buttons("Journal").Selected)
            Assert.Equal(passive, RowColor(bar, 1))
            ' Calendar's row now matches the passive sample and Tasks' row, index 3, the former
            ' selected one.
            Assert.Equal(selected, RowColor(bar, 3))
            Assert.Null(bar.Buttons("no such text"))
        End Using
    End Sub

    <Fact>
    Public Sub LeftClickOnAButtonMovesTheSelection()
        Using form As Form1 = OpenForm()
            Dim bar As OutlookBar = form.OutlookBar2
            ' Neither the right click on Mail's row nor the left click near the bottom edge may
            ' move the selection off Calendar.
            Mouse(bar, "OnMouseClick", MouseButtons.Right, 10, 5)
            Mouse(bar, "OnMouseClick", MouseButtons.Left, 10, bar.Height - 5)
            Assert.True(bar.Buttons("Calendar").Selected)
            ' A left click at y = 5 lands on row 0, which is Mail.
            Mouse(bar, "OnMouseClick", MouseButtons.Left, 10, 5)
            Assert.True(bar.Buttons("Mail").Selected)
            Assert.False(bar.Buttons("Calendar").Selected)
        End Using
    End Sub

    <Fact>
    Public Sub HoveredRowPaintsInHoverColoursUntilTheMouseMovesOff()
        Using form As Form1 = OpenForm()
            Dim bar As OutlookBar = form.OutlookBar3
            Mouse(bar, "OnMouseMove", x:=10, y:=bar.ButtonHeight \ 2)
            AssertBetween(RowColor(bar, 0), bar.ButtonColorHoveringTop, bar.ButtonColorHoveringBottom)
            ' Moves onto row 2, Contacts, which leaves Mail hovered no longer and passive again.
            Mouse(bar, "OnMouseMove", x:=10, y:=2 * bar.ButtonHeight + 5)
            AssertBetween(RowColor(bar, 0), bar.ButtonColorPassiveTop, bar.ButtonColorPassiveBottom)
            ' Contacts is still under the mouse, so selecting it puts it in state 3, selected and
            ' hovering.
            bar.Buttons("Contacts").Selected = True
            AssertBetween(RowColor(bar, 2), bar.ButtonColorSelectedAndHoveringTop, bar.ButtonColorSelectedAndHoveringBottom)
            ' Clearing the hover drops Contacts to state 2, plain selected.
            Mouse(bar, "OnMouseLeave")
            AssertBetween(RowColor(bar, 2), bar.ButtonColorSelectedTop, bar.ButtonColorSelectedBottom)
        End Using
    End Sub

    <Fact>
    Public Sub StripShowsJournalSelectedAndAClickOnACellSelectsItsButton()
        Using form As Form1 = OpenForm()
            ' OutlookBar1 has room for three rows; Tasks, Notes, Folder List, Shortcuts and Journal are strip cells.
            Dim bar As OutlookBar = form.OutlookBar1
            Dim cell As Integer = OutlookBar.StripHeight, y As Integer = bar.Height - cell \ 2
            ' Journal is strip index 4, centred at x = 4 * 32 + 16 = 144; Notes is index 1,
            ' centred at x = 48.
            Dim journal As Integer = PaintedAt(bar, 4 * cell + cell \ 2, y)
            Assert.NotEqual(journal, PaintedAt(bar, cell + cell \ 2, y))
            Mouse(bar, "OnMouseClick", MouseButtons.Left, cell + cell \ 2, y)
            Assert.True(bar.Buttons("Notes").Selected)
            Assert.False(bar.Buttons("Journal").Selected)
            ' After the click Notes' cell paints exactly as Journal's selected cell did.
            Assert.Equal(journal, PaintedAt(bar, cell + cell \ 2, y))
        End Using
    End Sub

    <Fact>
    Public Sub PointFallsOnARowAStripCellOrNoButton()
        Using form As Form1 = OpenForm()
            Dim bar As OutlookBar = form.OutlookBar1
            Dim cell As Integer = OutlookBar.StripHeight, strip As Integer = bar.Height - 5
            Assert.Equal("Mail", bar.ButtonAt(New Point(5, 5)).Text)
            Assert.Equal("Contacts", bar.ButtonAt(New Point(bar.Width - 5, 3 * bar.ButtonHeight - 1)).Text)
            ' Rows cover y from 0 to 3 * ButtonHeight - 1, so this point falls in the gap between
            ' the last row and the strip.
            Assert.Null(bar.ButtonAt(New Point(5, 3 * bar.ButtonHeight + 1)))
            Assert.Equal("Tasks", bar.ButtonAt(New Point(0, strip)).Text)
            ' Five cells cover x from 0 to 159, since Rectangle.Contains excludes the right edge;
            ' 159 is the last pixel of Journal's cell.
            Assert.Equal("Journal", bar.ButtonAt(New Point(5 * cell - 1, strip)).Text)
            Assert.Null(bar.ButtonAt(New Point(5 * cell + 1, strip)))
            ' OutlookBar3's buttons all fit as rows: no strip, and nothing below its last row.
            Dim rows As OutlookBar = form.OutlookBar3
            ' Eight rows put Journal, index 7, in the band from 7 * ButtonHeight to 8 *
            ' ButtonHeight - 1.
            Assert.Equal("Journal", rows.ButtonAt(New Point(5, 8 * rows.ButtonHeight - 1)).Text)
            Assert.Null(rows.ButtonAt(New Point(5, rows.Height - 5)))
        End Using
    End Sub
End Class
