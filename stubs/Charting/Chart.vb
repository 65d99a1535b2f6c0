' Stand-in for System.Windows.Forms.DataVisualization.Charting: Mono's copy of that library is unfinished
' (Series.Add and Points.DataBindXY throw NotImplementedException) and no NuGet package serves it for net48.
' Only the members the forms call are here; the drawing is handed to ZedGraph.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports ZedGraph

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum SeriesChartType
        Column
    End Enum

    ''' <summary>A column chart of its series, drawn by ZedGraph.</summary>
    Public Class Chart
        Inherits ZedGraphControl

        Public ReadOnly Property Series As New SeriesCollection(Me)

        Public Sub New()
            GraphPane.Title.Text = ""
            GraphPane.XAxis.Title.Text = ""
            GraphPane.YAxis.Title.Text = ""
            GraphPane.XAxis.Type = AxisType.Text
        End Sub

        ''' <summary>Hands the points of every series to the pane as bars, the X labels of the first series on the axis.</summary>
        Friend Sub Redraw()
            GraphPane.CurveList.Clear()
            For Each s As Series In Series
                GraphPane.AddBar(s.Name, s.Points, Drawing.Color.SteelBlue)
            Next
            If Series.Count > 0 Then
                GraphPane.XAxis.Scale.TextLabels = Series(0).Points.Select(Function(p) CStr(p.Tag)).ToArray()
            End If
            AxisChange()
            Invalidate()
        End Sub
    End Class

    Public Class SeriesCollection
        Inherits KeyedCollection(Of String, Series)

        Private ReadOnly _chart As Chart

        Friend Sub New(ByVal chart As Chart)
            _chart = chart
        End Sub

        Protected Overrides Function GetKeyForItem(ByVal item As Series) As String
            Return item.Name
        End Function

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As Series)
            item.Points.Chart = _chart
            MyBase.InsertItem(index, item)
        End Sub
    End Class

    Public Class Series
        Public Property Name As String
        Public Property ChartType As SeriesChartType
        Public Property XValueMember As String
        Public Property YValueMembers As String
        Public ReadOnly Property Points As New DataPointCollection
    End Class

    ''' <summary>The points of a series: X as the 1-based position, the X label in Tag.</summary>
    Public Class DataPointCollection
        Inherits PointPairList

        Friend Chart As Chart

        ''' <summary>Replaces the points with one per item of the sources: the xField of each item as label, the yField as value.</summary>
        Public Sub DataBindXY(ByVal xValue As IEnumerable, ByVal xField As String, ByVal yValue As IEnumerable, ByVal yField As String)
            Clear()
            Dim ys = yValue.Cast(Of Object)().Select(Function(row) Convert.ToDouble(TypeDescriptor.GetProperties(row)(yField).GetValue(row))).ToList()
            For Each row As Object In xValue
                Add(New PointPair(Count + 1, ys(Count)) With {.Tag = Convert.ToString(TypeDescriptor.GetProperties(row)(xField).GetValue(row))})
            Next
            If Chart IsNot Nothing Then Chart.Redraw()
        End Sub
    End Class

End Namespace
