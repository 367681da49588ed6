#Region "Draw Combo Box"
''' <summary>
''' Shows each item's text drawn in the font family of the same name, with an image column on the
''' left.
''' </summary>
Public NotInheritable Class ImageComboBox
    Inherits ComboBox

    Private mfont As System.Drawing.Font
    Private sampleTextVisible As Boolean = False
    Private maxItemWidth As Integer = 0
    Private sampleText As String = "09/03/2549 00:00:00"
    Private image As Image

    Public Sub New()

        Me.MaxDropDownItems = 20
        Me.IntegralHeight = False
        Me.Sorted = False
        Me.DropDownStyle = ComboBoxStyle.DropDownList
        ' OwnerDrawVariable is needed so OnMeasureItem runs for every item and each item can have
        ' its own height.
        Me.DrawMode = Windows.Forms.DrawMode.OwnerDrawVariable
    End Sub

    Protected Overrides Sub OnMeasureItem(ByVal e As System.Windows.Forms.MeasureItemEventArgs)
        ' Any error here is swallowed, and the item keeps its default height.
        Try
            '//MeasureItem event.
            If e.Index > -1 Then
                Dim w As Integer = 0      '//Stores the width of items in dropdown
                Dim txt As String         '//Stores individual items text
                txt = Me.Items.Item(e.Index).ToString

                Dim g As Graphics
                g = Me.CreateGraphics()
                ' The item text is used as the font family name, so items are expected to be font
                ' names.
                e.ItemHeight = CInt(g.MeasureString(txt, New System.Drawing.Font(txt, 10)).Height)
                w = CInt(g.MeasureString(txt, New System.Drawing.Font(txt, 10)).Width)

                ' In this mode the item is shown in Courier New, followed by sampleText in the
                ' item's own font. Width is the sum of both, height is the taller.
                If sampleTextVisible = True Then
                    Dim pv As Integer = CInt(g.MeasureString(sampleText, New System.Drawing.Font(txt, 10)).Height)
                    Dim tv As Integer = CInt(g.MeasureString(Me.Items.Item(e.Index).ToString, _
                     New System.Drawing.Font("Courier New", 10)).Height)
                    Dim pw As Integer = CInt(g.MeasureString(sampleText, New System.Drawing.Font(txt, 10)).Width)
                    Dim pt As Integer = CInt(g.MeasureString(Me.Items.Item(e.Index).ToString, _
                     New System.Drawing.Font("Courier New", 10)).Width) '//Text width
                    If pv > tv Then
                        tv = pv
                    End If
                    e.ItemHeight = tv '//Add height equal to max text, sampleText.
                    w = pw + pt '//Add the width of sampleText.
                End If

                '//Get the largest width amongst all items
                w = w + (image.Width * 2)
                ' maxItemWidth only ever grows. Removing items does not shrink it.
                If w > maxItemWidth Then
                    '//Assign the largest width of an item to
                    maxItemWidth = w '//the variable 'maxItemWidth'.
                End If

                '//Change the height only if and only if the height
                If e.ItemHeight > 20 Then '//goes beyond 20. Otherwise height will
                    e.ItemHeight = 20 '//be different depending on the string.
                End If
            End If

            MyBase.OnMeasureItem(e)

        Catch ex As Exception
        End Try
    End Sub

    Protected Overrides Sub OnDrawItem(ByVal e As System.Windows.Forms.DrawItemEventArgs)
        If e.Index > -1 Then '//Handle negative index
            Dim txt As String '//Stores individual items Text
            txt = Items.Item(e.Index).ToString '//content of an item.

            ' Renders the item in its own font at size 10.
            mfont = New System.Drawing.Font(txt, 10)
            Dim font1 As System.Drawing.Font
            font1 = New System.Drawing.Font("Courier New", 10) '//Font with which change occurs.

            If sampleTextVisible = True Then '//Draw only if sampleText is visible.
                Dim g As Graphics '//Dimension the Graphics Object.
                g = CreateGraphics() '//Create Graphics Object.

                Dim w As Integer '//Width of sting.
                w = CInt(g.MeasureString(txt, font1).Width) '//Find width of each item.

                ' Unfocused items get window colours, and the focused item gets highlight colours.
                If (e.State And DrawItemState.Focus) = 0 Then '//unfocus item.
                    ' The fill starts one image width in, leaving the image column to DrawImage
                    ' below.
                    e.Graphics.FillRectangle(New SolidBrush(SystemColors.Window), e.Bounds.X + image.Width, e.Bounds.Y, e.Bounds.Width, e.Bounds.Height)
                    e.Graphics.DrawString(txt, font1, New SolidBrush(SystemColors.WindowText), e.Bounds.X + (image.Width * 2), e.Bounds.Y)
                    ' sampleText is placed just after the item text, offset by that text's measured
                    ' width.
                    e.Graphics.DrawString(sampleText, mfont, New SolidBrush(SystemColors.WindowText), e.Bounds.X + w + (image.Width * 2), e.Bounds.Y)
                Else '//Focus item.
                    e.Graphics.FillRectangle(New SolidBrush(SystemColors.Highlight), e.Bounds.X + image.Width, e.Bounds.Y, e.Bounds.Width, e.Bounds.Height)
                    e.Graphics.DrawString(txt, font1, New SolidBrush(SystemColors.HighlightText), e.Bounds.X + (image.Width * 2), e.Bounds.Y)
                    e.Graphics.DrawString(sampleText, mfont, New SolidBrush(SystemColors.HighlightText), e.Bounds.X + w + (image.Width * 2), e.Bounds.Y)
                End If
            Else
                If (e.State And DrawItemState.Focus) = 0 Then
                    e.Graphics.FillRectangle(New SolidBrush(SystemColors.Window), e.Bounds.X + image.Width, e.Bounds.Y, e.Bounds.Width, e.Bounds.Height)
                    e.Graphics.DrawString(txt, mfont, New SolidBrush(SystemColors.WindowText), e.Bounds.X + (image.Width * 2), e.Bounds.Y)
                Else
                    e.Graphics.FillRectangle(New SolidBrush(SystemColors.Highlight), e.Bounds.X + image.Width, e.Bounds.Y, e.Bounds.Width, e.Bounds.Height)
                    e.Graphics.DrawString(txt, mfont, New SolidBrush(SystemColors.HighlightText), e.Bounds.X + (image.Width * 2), e.Bounds.Y)
                End If
            End If
            ' The image is drawn last, at the item's top-left corner.
            e.Graphics.DrawImage(image, New System.Drawing.Point(e.Bounds.X, e.Bounds.Y))
        End If
        MyBase.OnDrawItem(e)
    End Sub

    ''' <summary>
    ''' Shows sampleText, in each item's own font, after the item's name.
    ''' </summary>
    Public Sub SetSampleTextVisible(ByVal value As Boolean)
        sampleTextVisible = value
    End Sub

    ''' <summary>
    ''' Widen the list to the widest measured item plus a 30-pixel margin.
    ''' </summary>
    Protected Overrides Sub OnDropDown(ByVal e As System.EventArgs)
        '//Change DropdownWidth
        Me.DropDownWidth = maxItemWidth + 30
        MyBase.OnDropDown(e)
    End Sub
End Class
#End Region
