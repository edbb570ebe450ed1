' Stand-in for MdiTabControl.TabControl, a third-party tabbed-MDI control that no registry serves.
' It holds only the members the program uses: each form added through TabPages.Add is shown
' inside a new, selected tab, and closing the form removes its tab. Every tab but the first (the
' home page) carries a close button that closes its form.
Public Class TabControl
    Inherits UserControl

    Public Enum TabAlignment
        Top
        Bottom
    End Enum

    Public Enum Weight
        Soft
        Medium
        Strong
    End Enum

    Public Enum FlowDirection
        LeftToRight
        RightToLeft
    End Enum

    Private WithEvents Tabs As New System.Windows.Forms.TabControl
    Private ReadOnly Pages As TabPageCollection

    ''' <summary>
    ''' These appearance settings are only stored in this stub: it paints every tab with system
    ''' colors and draws its close button as a plain cross. The real control paints its tabs with
    ''' such colors and close-button images.
    ''' </summary>
    Public Property Alignment As TabAlignment
    Public Property BackHighColor As Color
    Public Property BorderColor As Color
    Public Property BorderColorDisabled As Color
    Public Property ControlButtonBackHighColor As Color
    Public Property MenuRenderer As ToolStripRenderer
    Public Property SmoothingMode As Drawing2D.SmoothingMode
    Public Property TabBackHighColor As Color
    Public Property TabBackHighColorDisabled As Color
    Public Property TabBackLowColor As Color
    Public Property TabBackLowColorDisabled As Color
    Public Property TabBorderEnhanced As Boolean
    Public Property TabBorderEnhanceWeight As Weight
    Public Property TabCloseButtonImage As Image
    Public Property TabCloseButtonImageDisabled As Image
    Public Property TabCloseButtonImageHot As Image
    Public Property TabIconSize As Size
    Public Property TabOffset As Integer
    Public Property TabPadLeft As Integer
    Public Property TabPadRight As Integer
    Public Property TabsDirection As FlowDirection
    Public Property TabTop As Integer

    Public Sub New()
        Tabs.Dock = DockStyle.Fill
        Tabs.DrawMode = TabDrawMode.OwnerDrawFixed
        Tabs.Padding = New Point(16, 4)
        Controls.Add(Tabs)
        Pages = New TabPageCollection(Tabs)
    End Sub

    ''' <summary>Where the close button of the tab at index is drawn and clicked: the right end of the tab.</summary>
    Private Function CloseButtonBounds(index As Integer) As Rectangle
        Dim tab As Rectangle = Tabs.GetTabRect(index)
        Return New Rectangle(tab.Right - 15, tab.Top + (tab.Height - 9) \ 2, 9, 9)
    End Function

    Private Sub DrawTab(sender As Object, e As DrawItemEventArgs) Handles Tabs.DrawItem
        Dim tab As Rectangle = Tabs.GetTabRect(e.Index)
        Dim text As New Rectangle(tab.X + 4, tab.Y, tab.Width - If(e.Index > 0, 20, 4), tab.Height)
        TextRenderer.DrawText(e.Graphics, Tabs.TabPages(e.Index).Text, Tabs.Font, text, SystemColors.ControlText, TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
        If e.Index = 0 Then Return
        Dim box As Rectangle = CloseButtonBounds(e.Index)
        Using pen As New Pen(SystemColors.ControlText, 2)
            e.Graphics.DrawLine(pen, box.Left, box.Top, box.Right, box.Bottom)
            e.Graphics.DrawLine(pen, box.Left, box.Bottom, box.Right, box.Top)
        End Using
    End Sub

    ' A press on a tab's close button closes the tab's form, whose FormClosed handler removes the tab.
    Private Sub PressTab(sender As Object, e As MouseEventArgs) Handles Tabs.MouseDown
        For index As Integer = 1 To Tabs.TabCount - 1
            If CloseButtonBounds(index).Contains(e.Location) Then
                CType(Tabs.TabPages(index).Controls(0), Form).Close()
                Return
            End If
        Next
    End Sub

    Public ReadOnly Property TabPages As TabPageCollection
        Get
            Return Pages
        End Get
    End Property

    Public Class TabPageCollection
        Private ReadOnly Tabs As System.Windows.Forms.TabControl

        Friend Sub New(tabs As System.Windows.Forms.TabControl)
            Me.Tabs = tabs
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return Tabs.TabPages.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As TabPage
            Get
                Return Tabs.TabPages(index)
            End Get
        End Property

        Public Function Add(form As Form) As TabPage
            Dim page As New TabPage(form.Text)
            form.TopLevel = False
            form.FormBorderStyle = FormBorderStyle.None
            form.Dock = DockStyle.Fill
            page.Controls.Add(form)
            Tabs.TabPages.Add(page)
            Tabs.SelectedTab = page
            AddHandler form.TextChanged, Sub() page.Text = form.Text
            AddHandler form.FormClosed, Sub()
                                            If Tabs.SelectedTab Is page AndAlso Tabs.TabPages.Count > 1 Then
                                                Tabs.SelectedIndex = If(Tabs.SelectedIndex = 0, 1, Tabs.SelectedIndex - 1)
                                            End If
                                            Tabs.TabPages.Remove(page)
                                            page.Dispose()
                                        End Sub
            form.Show()
            Return page
        End Function
    End Class
End Class
