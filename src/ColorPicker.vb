''' <summary>
''' Picks one of the named colours in KnownColorNames, each shown with a swatch. Only named colours
''' are offered, since a limit stores its colours by name.
''' </summary>
Public Class ColorPicker
    Inherits Form

    ''' <summary>
    ''' The list is owner-drawn at a fixed row height so lstColors_DrawItem paints every row.
    ''' IntegralHeight off lets the docked list fill the form exactly instead of shrinking to whole
    ''' rows.
    ''' </summary>
    Private ReadOnly lstColors As New ListBox With {.DrawMode = DrawMode.OwnerDrawFixed, .ItemHeight = 18,
        .Dock = DockStyle.Fill, .IntegralHeight = False}
    ''' <summary>
    ''' This is updated on every selection change, before OK or Cancel is pressed, and by the
    ''' SelectedColor setter.
    ''' </summary>
    Private m_SelectedColor As Color

    Public Sub New()
        Text = "Select a Color"
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(240, 360)

        ' KnownColorNames must already be filled, as ProgramTest does with GetKnownColorNames. An
        ' empty list leaves nothing to pick.
        lstColors.Items.AddRange(KnownColorNames.ToArray)
        AddHandler lstColors.DrawItem, AddressOf lstColors_DrawItem
        ' Color.FromName turns the picked name back into a named colour, so SelectedColor.Name
        ' matches a list entry.
        AddHandler lstColors.SelectedIndexChanged, Sub() m_SelectedColor = Color.FromName(CStr(lstColors.SelectedItem))
        ' Setting DialogResult on a modal form closes it, so a double click accepts just as OK
        ' does.
        AddHandler lstColors.DoubleClick, Sub() DialogResult = DialogResult.OK

        Dim pnlButtons As New Panel With {.Dock = DockStyle.Bottom, .Height = 40}
        Dim btnOK As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Location = New Point(70, 8)}
        Dim btnCancel As New Button With {.Text = "Cancel", .DialogResult = DialogResult.Cancel, .Location = New Point(155, 8)}
        pnlButtons.Controls.AddRange(New Control() {btnOK, btnCancel})
        ' Enter and Escape press OK and Cancel, and each button's DialogResult closes the modal
        ' form with that result.
        AcceptButton = btnOK
        CancelButton = btnCancel
        ' The panel is added last and so is docked first, which leaves the Fill list only the
        ' space above it.
        Controls.Add(lstColors)
        Controls.Add(pnlButtons)
    End Sub

    ''' <summary>
    ''' The colour set before ShowDialog stays the choice until another name is picked.
    ''' </summary>
    Public Property SelectedColor As Color
        Get
            Return m_SelectedColor
        End Get
        Set(value As Color)
            ' Selecting the name raises SelectedIndexChanged, which stores Color.FromName of it.
            ' Whatever the list does with the name, the next line stores the given value itself.
            lstColors.SelectedItem = value.Name
            m_SelectedColor = value
        End Set
    End Property

    Private Sub lstColors_DrawItem(ByVal sender As Object, ByVal e As DrawItemEventArgs)
        ' The index is -1 when the list paints with no item to draw.
        If e.Index < 0 Then Return
        Dim strName As String = CStr(lstColors.Items(e.Index))
        e.DrawBackground()
        ' The swatch sits 2 pixels in from the row's corner and is 5 pixels shorter than the row.
        ' With ItemHeight 18 that gives a 32 by 13 box.
        Dim rectSwatch As New Rectangle(e.Bounds.X + 2, e.Bounds.Y + 2, 32, e.Bounds.Height - 5)
        Using brSwatch As New SolidBrush(Color.FromName(strName))
            e.Graphics.FillRectangle(brSwatch, rectSwatch)
        End Using
        ' The black outline keeps pale swatches visible against the row background.
        e.Graphics.DrawRectangle(Pens.Black, rectSwatch)
        ' The name starts 40 pixels in, just right of the 2 + 32 pixel swatch. e.ForeColor follows
        ' the selected row's text colour.
        TextRenderer.DrawText(e.Graphics, strName, e.Font, New Point(e.Bounds.X + 40, e.Bounds.Y + 2), e.ForeColor)
        e.DrawFocusRectangle()
    End Sub

End Class
