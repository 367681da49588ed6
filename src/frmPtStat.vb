' Fills two charts and six grids from database views through OleDb. At load, ChartYear and
' ChartMonth each read a whole view, copy three columns into parallel arrays, draw them as stacked
' bars with ChartDirector, and bind the same table to a grid. FilterButton_Click then queries four
' more views, limited to the picker date range, and binds each result to its own grid. Every query
' goes through the shared AppHelpers.PendingText and AppHelpers.ConnectionString, so PendingText
' is left holding whichever query ran last.
Imports ChartDirector

Public Class frmPtStat

    Private Sub frmPtStat_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' This presets the filter range to 1095 days (three 365-day years) back to today; the
        ' pickers matter only when FilterButton is clicked.
        Me.StartDatePicker.Value = Today.AddDays(-1095)
        Me.EndDatePicker.Value = Today
        ' Both charts read whole views and ignore the pickers, so their order does not matter; the
        ' four filtered grids stay empty until FilterButton is pressed.
        Call ChartYear()
        Call ChartMonth()
    End Sub

    ''' <summary>
    ''' Draws vwPtAnCr into YearlyChart and binds the same table to YearlyGrid.
    ''' </summary>
    Private Sub ChartYear()

        AppHelpers.PendingText = "SELECT * FROM [vwPtAnCr]"
        Dim da As New OleDb.OleDbDataAdapter(AppHelpers.PendingText, AppHelpers.ConnectionString)
        Dim dt As New DataTable
        dt.Rows.Clear()
        da.Fill(dt)
        ' This is the upper bound for the arrays below; on an empty view it is -1, which gives
        ' zero-length arrays and skips the loop, so the chart draws no bars.
        Dim Nn As Integer = dt.Rows.Count - 1
        ' X, WY and LY stay index-aligned: entry i of each comes from row i, so bar i carries the
        ' label of its own row.
        Dim X(Nn) As Double
        Dim WY(Nn) As Double
        Dim LY(Nn) As String

        For i = 0 To Nn
            AppHelpers.CurrentRow = dt.Rows(i)
            X(i) = CDbl(AppHelpers.CurrentRow("Compl"))
            WY(i) = CDbl(AppHelpers.CurrentRow("TotPr"))
            LY(i) = CStr(AppHelpers.CurrentRow("Firma"))
        Next

        Dim c As New XYChart(Me.YearlyChart.Width, Me.YearlyChart.Height, &HFFFFCC)
        ' The plot starts at (36, 30) and leaves 16 px on the right and 82 px below; on a 400 by
        ' 300 box it is 348 by 188 and ends at y 218, so the 70-degree x labels fit underneath.
        c.setPlotArea(36, 30, Me.YearlyChart.Width - 52, Me.YearlyChart.Height - 112)

        c.addTitle("Пазарен дял в лева", "Arial Bold", 12)
        c.xAxis().setLabels(LY).setFontAngle(70)

        ' Stack puts the second data set on top of the first, so each bar's height is Compl plus
        ' TotPr for that row.
        Dim barLayer2 As BarLayer = c.addBarLayer2(Chart.Stack)
        barLayer2.addDataSet(X, &HFF8080, "Компл")
        barLayer2.addDataSet(WY, &H80FF80, "Прих")
        ' Aggregate labels print each stack's total above it; data labels print each segment's own
        ' value.
        barLayer2.setAggregateLabelStyle()
        barLayer2.setDataLabelStyle()

        Me.YearlyChart.Image = c.makeImage()
        ' This adds a tooltip for each segment: {xLabel} is the row's Firma, {dataSetName} the
        ' series name and {value} the segment's value.
        Me.YearlyChart.ImageMap = c.getHTMLImageMap("", String.Empty, "title='{xLabel}: {dataSetName} {value}'")
        YearlyGrid.DataSource = dt
    End Sub

    ''' <summary>
    ''' Draws vwPtAnMo into MonthlyChart and binds the same table to MonthlyGrid.
    ''' </summary>
    Private Sub ChartMonth()

        AppHelpers.PendingText = "SELECT * FROM [vwPtAnMo]"
        Dim da As New OleDb.OleDbDataAdapter(AppHelpers.PendingText, AppHelpers.ConnectionString)
        Dim dt As New DataTable
        dt.Rows.Clear()
        da.Fill(dt)
        ' An empty view is handled the same way as in ChartYear.
        Dim Nn As Integer = dt.Rows.Count - 1
        Dim X(Nn) As Double
        Dim WY(Nn) As Double
        Dim LY(Nn) As String

        For i = 0 To Nn
            AppHelpers.CurrentRow = dt.Rows(i)
            X(i) = CDbl(AppHelpers.CurrentRow("Compl"))
            WY(i) = CDbl(AppHelpers.CurrentRow("TotPr"))
            LY(i) = CStr(AppHelpers.CurrentRow("Firma"))
        Next

        Dim c As New XYChart(Me.MonthlyChart.Width, Me.MonthlyChart.Height, &HFFFFCC)
        ' This keeps 110 px right of the plot (W-150 wide from x 40) for the legend placed 95 px
        ' from the right edge, and only 32 px below it.
        c.setPlotArea(40, 30, Me.MonthlyChart.Width - 150, Me.MonthlyChart.Height - 62)

        c.addLegend(Me.MonthlyChart.Width - 95, 100)
        c.addTitle("Пазарен дял в лева", "Arial Bold", 12)
        c.xAxis().setLabels(LY).setFontAngle(70)
        ' The second argument gives the stacked bars a 4-pixel 3D depth, unlike the flat yearly
        ' chart.
        Dim barLayer2 As BarLayer = c.addBarLayer2(Chart.Stack, 4)
        barLayer2.addDataSet(X, &HFF8080, "Компл")
        barLayer2.addDataSet(WY, &H80FF80, "Прих")
        barLayer2.setAggregateLabelStyle()
        barLayer2.setDataLabelStyle()

        Me.MonthlyChart.Image = c.makeImage()
        Me.MonthlyChart.ImageMap = c.getHTMLImageMap("", String.Empty, "title='{xLabel}: {dataSetName} {value}'")

        MonthlyGrid.DataSource = dt
    End Sub

    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        Me.Close()
    End Sub

    Private Sub FilterButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FilterButton.Click

        ' Both bounds are inclusive, and the format drops the pickers' time of day, so whole days
        ' are compared: the end date counts up to the day after it. Year first, Jet reads day and
        ' month one way only. The same range filters all four views, each on its own date column.
        AppHelpers.PendingText = "SELECT * FROM [vwPtStatTrd] WHERE SPravTime >= #" & Format(StartDatePicker.Value, "yyyy-MM-dd") & "# AND " & _
                                                      "SPravTime < #" & Format(EndDatePicker.Value.AddDays(1), "yyyy-MM-dd") & "#"
        Dim da As New OleDb.OleDbDataAdapter(AppHelpers.PendingText, AppHelpers.ConnectionString)
        Dim dt As New DataTable
        ' Each view gets its own adapter and table, so one Fill never replaces another grid's
        ' rows.
        da.Fill(dt)
        SupplierGrid.DataSource = dt
        AppHelpers.PendingText = "SELECT * FROM [vwPtStatSpr] WHERE SPravTime >= #" & Format(StartDatePicker.Value, "yyyy-MM-dd") & "# AND " & _
                                                     "SPravTime < #" & Format(EndDatePicker.Value.AddDays(1), "yyyy-MM-dd") & "#"

        Dim da2 As New OleDb.OleDbDataAdapter(AppHelpers.PendingText, AppHelpers.ConnectionString)
        Dim dt2 As New DataTable
        da2.Fill(dt2)

        InquiryGrid.DataSource = dt2

        AppHelpers.PendingText = "SELECT * FROM [vwPtStatDlv] WHERE DELTIME >= #" & Format(StartDatePicker.Value, "yyyy-MM-dd") & "# AND " & _
                                                     "DELTIME < #" & Format(EndDatePicker.Value.AddDays(1), "yyyy-MM-dd") & "#"

        Dim da3 As New OleDb.OleDbDataAdapter(AppHelpers.PendingText, AppHelpers.ConnectionString)
        Dim dt3 As New DataTable
        da3.Fill(dt3)

        Me.ClientGrid.DataSource = dt3

        AppHelpers.PendingText = "SELECT * FROM [vwPtStatPur] WHERE PUDelTime >= #" & Format(StartDatePicker.Value, "yyyy-MM-dd") & "# AND " & _
                                             "PUDelTime < #" & Format(EndDatePicker.Value.AddDays(1), "yyyy-MM-dd") & "#"

        Dim da4 As New OleDb.OleDbDataAdapter(AppHelpers.PendingText, AppHelpers.ConnectionString)
        Dim dt4 As New DataTable
        da4.Fill(dt4)

        Me.PurchaseGrid.DataSource = dt4

        da.Dispose()
        da2.Dispose()
        da3.Dispose()
        da4.Dispose()

        dt.Dispose()
        dt2.Dispose()
        dt3.Dispose()
        dt4.Dispose()
    End Sub

End Class
