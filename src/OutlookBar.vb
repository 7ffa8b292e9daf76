' How an OutlookBar paints its buttons: Custom takes the bar's eight ButtonColor properties,
' the others fixed colours of their own.
Public Enum Renderer
    Outlook2003
    Outlook2007
    Custom
End Enum

''' <summary>
''' A button owned by at most one bar: Owner stays Nothing until the bar's collection inserts the
''' button, and until then Selected only stores its flag.
''' </summary>
Public Class OutlookBarButton
    ''' <summary>
    ''' Set by OutlookBarButtonCollection.InsertItem; the Selected setter uses it to reach sibling
    ''' buttons and to repaint the bar.
    ''' </summary>
    Friend Owner As OutlookBar
    Private _selected As Boolean

    Public Property Image As Icon
    Public Property Text As String

    ' Selecting a button clears the selection of the other buttons of its bar.
    Public Property Selected As Boolean
        Get
            Return _selected
        End Get
        Set(ByVal value As Boolean)
            ' Setting False clears only this button, so a bar can end up with no selected button
            ' at all.
            _selected = value
            If Owner Is Nothing Then Return
            If value Then
                For Each other As OutlookBarButton In Owner.Buttons
                    ' Writes the sibling's field rather than its Selected property, so the
                    ' siblings neither re-run this loop nor each invalidate the bar.
                    If other IsNot Me Then other._selected = False
                Next
            End If
            ' Repaints so that StateColors reads the new flags; it runs even when the value did
            ' not change.
            Owner.Invalidate()
        End Set
    End Property
End Class

Public Class OutlookBarButtonCollection
    Inherits Collection(Of OutlookBarButton)

    Private ReadOnly Owner As OutlookBar

    Friend Sub New(ByVal owner As OutlookBar)
        Me.Owner = owner
    End Sub

    ' The button with this text, or Nothing when none has it.
    Default Public Overloads ReadOnly Property Item(ByVal text As String) As OutlookBarButton
        Get
            For Each button As OutlookBarButton In Me
                ' The first button in collection order wins when several share a text.
                If button.Text = text Then Return button
            Next
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Collection(Of T).Add and Insert both route through here, so every button added this way is
    ''' tied to this bar before it is stored.
    ''' </summary>
    Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As OutlookBarButton)
        item.Owner = Owner
        MyBase.InsertItem(index, item)
        ' Repaints so the new button appears at once, as a row or as a strip cell.
        Owner.Invalidate()
    End Sub
End Class

Public Class OutlookBar
    Inherits Control

    ' Top and bottom colours of the four states: passive, hovering, selected, selected and hovering.
    Private Shared ReadOnly Outlook2003Colors As Color() = {
        Color.FromArgb(227, 239, 255), Color.FromArgb(123, 164, 224),
        Color.FromArgb(255, 255, 220), Color.FromArgb(247, 192, 91),
        Color.FromArgb(254, 216, 170), Color.FromArgb(251, 171, 87),
        Color.FromArgb(232, 127, 8), Color.FromArgb(247, 218, 124)}
    Private Shared ReadOnly Outlook2007Colors As Color() = {
        Color.FromArgb(248, 248, 248), Color.FromArgb(196, 204, 218),
        Color.FromArgb(255, 254, 226), Color.FromArgb(255, 215, 115),
        Color.FromArgb(255, 217, 170), Color.FromArgb(255, 187, 110),
        Color.FromArgb(255, 189, 105), Color.FromArgb(251, 140, 60)}

    ' Height of the strip that holds, as icon-only cells this wide, the buttons that don't fit as rows.
    Friend Const StripHeight As Integer = 32

    ''' <summary>
    ''' The button under the mouse, or Nothing; OnMouseMove sets it, OnMouseLeave clears it, and
    ''' StateColors compares each button against it.
    ''' </summary>
    Private hovered As OutlookBarButton

    Public Sub New()
        ' ResizeRedraw matters because row count and every button's bounds depend on Width and
        ' Height; double buffering with all painting in WM_PAINT keeps the repeated full repaints
        ' from flickering.
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or
                 ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        Buttons = New OutlookBarButtonCollection(Me)
    End Sub

    Public ReadOnly Property Buttons As OutlookBarButtonCollection
    Public Property ButtonColorPassiveTop As Color
    Public Property ButtonColorPassiveBottom As Color
    Public Property ButtonColorHoveringTop As Color
    Public Property ButtonColorHoveringBottom As Color
    Public Property ButtonColorSelectedTop As Color
    Public Property ButtonColorSelectedBottom As Color
    Public Property ButtonColorSelectedAndHoveringTop As Color
    Public Property ButtonColorSelectedAndHoveringBottom As Color
    Public Property ButtonHeight As Integer
    Public Property ForeColorSelected As Color
    Public Property OutlookBarLineColor As Color
    Public Property Renderer As Renderer

    ' How many buttons stand as rows: all when they fit, else as many as fit above the strip.
    Private Function RowCount() As Integer
        ' Example: 8 buttons of height 30 in a bar 200 high need 240, so (200 - 32) \ 30 = 5 rows
        ' and the last 3 buttons become strip cells; Math.Max keeps a bar shorter than the strip
        ' at 0 rows.
        If Buttons.Count * ButtonHeight <= Height Then Return Buttons.Count
        Return Math.Max(0, (Height - StripHeight) \ ButtonHeight)
    End Function

    Private Function ButtonBounds(ByVal index As Integer, ByVal rows As Integer) As Rectangle
        ' Rows stack full width from the top; the remaining buttons go left to right along the
        ' bottom, so with 5 rows index 7 gets the cell at x = 64.
        If index < rows Then Return New Rectangle(0, index * ButtonHeight, Width, ButtonHeight)
        Return New Rectangle((index - rows) * StripHeight, Height - StripHeight, StripHeight, StripHeight)
    End Function

    ' The button, row or strip cell, that a point of the bar falls on; Nothing where there is none.
    Friend Function ButtonAt(ByVal point As Point) As OutlookBarButton
        Dim rows As Integer = RowCount()
        ' Rows end at rows * ButtonHeight, which is never below the strip's top, so a point
        ' matches at most one button; gaps, and space past the last cell, return Nothing.
        For i As Integer = 0 To Buttons.Count - 1
            If ButtonBounds(i, rows).Contains(point) Then Return Buttons(i)
        Next
        Return Nothing
    End Function

    ' The top and bottom colour of a button in its present state, by the bar's Renderer.
    Private Function StateColors(ByVal button As OutlookBarButton) As Color()
        ' Encodes the state as an index: 0 passive, 1 hovering, 2 selected, 3 selected and
        ' hovering; e.g. selected and hovered gives 3, read from entries 6 and 7.
        Dim state As Integer = If(button.Selected, 2, 0) + If(button Is hovered, 1, 0)
        Dim colors As Color()
        Select Case Renderer
            Case Renderer.Outlook2003
                colors = Outlook2003Colors
            Case Renderer.Outlook2007
                colors = Outlook2007Colors
            Case Else
                ' Any Renderer value other than the two fixed styles uses the eight properties, in
                ' the same top/bottom order as the fixed tables.
                colors = {ButtonColorPassiveTop, ButtonColorPassiveBottom,
                          ButtonColorHoveringTop, ButtonColorHoveringBottom,
                          ButtonColorSelectedTop, ButtonColorSelectedBottom,
                          ButtonColorSelectedAndHoveringTop, ButtonColorSelectedAndHoveringBottom}
        End Select
        Return {colors(state * 2), colors(state * 2 + 1)}
    End Function

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim g As Graphics = e.Graphics
        Dim rows As Integer = RowCount()
        Using line As New Pen(OutlookBarLineColor), format As New StringFormat(StringFormatFlags.NoWrap)
            format.LineAlignment = StringAlignment.Center
            For i As Integer = 0 To Buttons.Count - 1
                Dim button As OutlookBarButton = Buttons(i)
                Dim bounds As Rectangle = ButtonBounds(i, rows)
                Dim colors As Color() = StateColors(button)
                Using fill As New LinearGradientBrush(bounds, colors(0), colors(1), LinearGradientMode.Vertical)
                    g.FillRectangle(fill, bounds)
                End Using
                Dim textLeft As Integer = 4
                If button.Image IsNot Nothing Then
                    ' The icon is capped at 4 pixels less than the cell and centred vertically; a
                    ' 32-pixel icon in a 32-high strip cell becomes 28 square at y offset 2.
                    Dim side As Integer = Math.Min(button.Image.Height, bounds.Height - 4)
                    g.DrawIcon(button.Image, New Rectangle(bounds.X + 4, bounds.Y + (bounds.Height - side) \ 2, side, side))
                    textLeft += side + 4
                End If
                ' Strip cells show only their icon; text is drawn for rows alone.
                If i < rows Then
                    Using textBrush As New SolidBrush(If(button.Selected, ForeColorSelected, ForeColor))
                        g.DrawString(button.Text, Font, textBrush,
                                     New RectangleF(bounds.X + textLeft, bounds.Y, bounds.Width - textLeft, bounds.Height), format)
                    End Using
                End If
                g.DrawRectangle(line, bounds)
            Next
            ' Width - 1 and Height - 1 keep the outer border's right and bottom edges inside the
            ' control.
            g.DrawRectangle(line, 0, 0, Width - 1, Height - 1)
        End Using
    End Sub

    Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
        MyBase.OnMouseMove(e)
        Dim button As OutlookBarButton = ButtonAt(e.Location)
        ' Repaints only when the mouse crosses onto a different button or off all of them, not on
        ' every move within one.
        If button IsNot hovered Then
            hovered = button
            Invalidate()
        End If
    End Sub

    Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
        MyBase.OnMouseLeave(e)
        hovered = Nothing
        Invalidate()
    End Sub

    Protected Overrides Sub OnMouseClick(ByVal e As MouseEventArgs)
        MyBase.OnMouseClick(e)
        Dim button As OutlookBarButton = ButtonAt(e.Location)
        ' Right and middle clicks, and clicks in gaps, change nothing; clicking the selected
        ' button again still repaints it.
        If e.Button = MouseButtons.Left AndAlso button IsNot Nothing Then button.Selected = True
    End Sub
End Class
