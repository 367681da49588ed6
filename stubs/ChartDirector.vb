' Stand-in for ChartDirector, the charting library of frmPtStat, which can't be had here: only the
' members the program calls. XYChart draws its bars with System.Drawing into a plain image: the
' title, the plot area with one bar per x label and the data sets stacked in their colours, the x
' labels turned by their font angle, the legend and the value labels where they are asked for. Its
' image map lists one area per drawn bar segment. WinChartViewer is a PictureBox that shows the
' image and holds the map.

Namespace Global.ChartDirector

    Public NotInheritable Class Chart
        ' The only way of combining a layer's data sets that the program asks for.
        Public Const Stack As Integer = 2
    End Class

    Public Class WinChartViewer
        Inherits PictureBox

        Public Property ImageMap As String
    End Class

    Public Class TextBox
        Friend FontAngle As Double

        Public Sub setFontAngle(ByVal angle As Double)
            FontAngle = angle
        End Sub
    End Class

    Public Class Axis
        Friend Labels() As String = {}
        Friend ReadOnly LabelStyle As New TextBox

        Public Function setLabels(ByVal text() As String) As TextBox
            Labels = text
            Return LabelStyle
        End Function
    End Class

    Public Class BarLayer
        Friend ReadOnly Data As New List(Of Double())
        Friend ReadOnly Colors As New List(Of Integer)
        Friend ReadOnly Names As New List(Of String)
        Friend ShowTotals As Boolean
        Friend ShowValues As Boolean

        Public Sub addDataSet(ByVal values() As Double, ByVal color As Integer, ByVal name As String)
            Data.Add(values)
            Colors.Add(color)
            Names.Add(name)
        End Sub

        Public Sub setAggregateLabelStyle()
            ShowTotals = True
        End Sub

        Public Sub setDataLabelStyle()
            ShowValues = True
        End Sub
    End Class

    Public Class XYChart
        Private ReadOnly Width, Height, Background As Integer
        Private Plot As Rectangle
        Private Title As String, TitleFont As Font
        Private ReadOnly XAxisOf As New Axis
        Private Layer As New BarLayer
        Private Legend As Point?

        ' One stacked piece of a bar as drawn: its place, x label, data set and value.
        Private Structure Segment
            Dim Box As RectangleF, Label, SetName As String, Value As Double, Bar, DataSet As Integer
        End Structure

        Public Sub New(ByVal width As Integer, ByVal height As Integer, ByVal bgColor As Integer)
            Me.Width = width
            Me.Height = height
            Background = bgColor
            Plot = New Rectangle(0, 0, width, height)
        End Sub

        Public Sub setPlotArea(ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer)
            Plot = New Rectangle(x, y, width, height)
        End Sub

        ' A font name ending in " Bold" asks for the bold face of the named font.
        Public Sub addTitle(ByVal text As String, ByVal font As String, ByVal size As Double)
            Title = text
            Dim bold As Boolean = font.EndsWith(" Bold")
            TitleFont = New Font(If(bold, font.Substring(0, font.Length - 5), font), CSng(size), If(bold, FontStyle.Bold, FontStyle.Regular))
        End Sub

        Public Function xAxis() As Axis
            Return XAxisOf
        End Function

        ' The layer's depth (a 3D look) is not drawn.
        Public Function addBarLayer2(ByVal dataCombineMethod As Integer, Optional ByVal depth As Integer = 0) As BarLayer
            Layer = New BarLayer
            Return Layer
        End Function

        Public Sub addLegend(ByVal x As Integer, ByVal y As Integer)
            Legend = New Point(x, y)
        End Sub

        ' One bar per x label (or per value, where there are more), the data sets stacked from
        ' zero upwards (negative values downwards), scaled so that the highest and lowest stack
        ' totals fit the plot area.
        Private Function Segments() As List(Of Segment)
            Dim bars As Integer = XAxisOf.Labels.Length
            For Each values As Double() In Layer.Data
                bars = Math.Max(bars, values.Length)
            Next
            Dim low, high As Double
            For i As Integer = 0 To bars - 1
                Dim up As Double = 0, down As Double = 0
                For Each values As Double() In Layer.Data
                    Dim v As Double = If(i < values.Length, values(i), 0)
                    If v > 0 Then up += v Else down += v
                Next
                high = Math.Max(high, up)
                low = Math.Min(low, down)
            Next
            If high = low Then high = low + 1
            Dim scale As Double = Plot.Height / (high - low), slot As Single = Plot.Width / Math.Max(bars, 1)
            Dim result As New List(Of Segment)
            For i As Integer = 0 To bars - 1
                Dim up As Double = 0, down As Double = 0
                For s As Integer = 0 To Layer.Data.Count - 1
                    Dim v As Double = If(i < Layer.Data(s).Length, Layer.Data(s)(i), 0)
                    Dim from As Double = If(v > 0, up, down)
                    If v > 0 Then up += v Else down += v
                    Dim y1 As Single = CSng(Plot.Bottom - (from - low) * scale), y2 As Single = CSng(Plot.Bottom - (from + v - low) * scale)
                    result.Add(New Segment With {.Box = New RectangleF(Plot.X + slot * (i + 0.2F), Math.Min(y1, y2), slot * 0.6F, Math.Abs(y2 - y1)),
                        .Label = If(i < XAxisOf.Labels.Length, XAxisOf.Labels(i), String.Empty), .SetName = Layer.Names(s), .Value = v, .Bar = i, .DataSet = s})
                Next
            Next
            Return result
        End Function

        Public Function makeImage() As Image
            Dim image As New Bitmap(Width, Height)
            Using g As Graphics = Graphics.FromImage(image), font As New Font("Arial", 8)
                g.Clear(Color.FromArgb(Background Or &HFF000000))
                If Title IsNot Nothing Then g.DrawString(Title, TitleFont, Brushes.Black, (Width - g.MeasureString(Title, TitleFont).Width) / 2, 4)
                g.FillRectangle(Brushes.White, Plot)
                g.DrawRectangle(Pens.Gray, Plot)

                Dim parts As List(Of Segment) = Segments()
                Dim center As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
                For Each part As Segment In parts
                    Using fill As New SolidBrush(Color.FromArgb(Layer.Colors(part.DataSet) Or &HFF000000))
                        g.FillRectangle(fill, part.Box)
                    End Using
                    g.DrawRectangle(Pens.Black, part.Box.X, part.Box.Y, part.Box.Width, part.Box.Height)
                    If Layer.ShowValues AndAlso part.Value <> 0 Then g.DrawString(part.Value.ToString(), font, Brushes.Black, part.Box, center)
                Next
                For Each bar In parts.GroupBy(Function(p) p.Bar)
                    Dim left As Single = bar.First().Box.X, wide As Single = bar.First().Box.Width
                    If Layer.ShowTotals Then
                        Dim top As Single = bar.Min(Function(p) p.Box.Top)
                        g.DrawString(bar.Sum(Function(p) p.Value).ToString(), font, Brushes.Black, New RectangleF(left - wide, top - 14, wide * 3, 14), center)
                    End If
                    ' The label's end meets the axis under the bar; the text turns anticlockwise by
                    ' the font angle.
                    Dim size As SizeF = g.MeasureString(bar.First().Label, font)
                    Dim state = g.Save()
                    g.TranslateTransform(left + wide / 2, Plot.Bottom + 4)
                    g.RotateTransform(-CSng(XAxisOf.LabelStyle.FontAngle))
                    g.DrawString(bar.First().Label, font, Brushes.Black, -size.Width, -size.Height / 2)
                    g.Restore(state)
                Next

                If Legend.HasValue Then
                    For s As Integer = 0 To Layer.Names.Count - 1
                        Dim y As Integer = Legend.Value.Y + s * 16
                        Using fill As New SolidBrush(Color.FromArgb(Layer.Colors(s) Or &HFF000000))
                            g.FillRectangle(fill, Legend.Value.X, y + 2, 10, 10)
                        End Using
                        g.DrawString(Layer.Names(s), font, Brushes.Black, Legend.Value.X + 14, y)
                    Next
                End If
            End Using
            Return image
        End Function

        ' An HTML image map with an area for each drawn bar segment. The extra attributes (and the
        ' query, where a url is given) have {xLabel}, {dataSetName} and {value} filled in.
        Public Function getHTMLImageMap(ByVal url As String, ByVal queryFormat As String, ByVal extraAttr As String) As String
            Dim map As New System.Text.StringBuilder
            For Each part As Segment In Segments()
                Dim fill As Func(Of String, String) = Function(text) text.Replace("{xLabel}", part.Label).Replace("{dataSetName}", part.SetName).Replace("{value}", part.Value.ToString())
                map.AppendFormat("<area shape=""rect"" coords=""{0},{1},{2},{3}""", CInt(part.Box.Left), CInt(part.Box.Top), CInt(part.Box.Right), CInt(part.Box.Bottom))
                If url <> String.Empty Then map.Append(" href=""" & url & If(queryFormat <> String.Empty, "?" & fill(queryFormat), String.Empty) & """")
                map.Append(" " & fill(extraAttr) & ">" & vbCrLf)
            Next
            Return map.ToString()
        End Function
    End Class
End Namespace
