' Stand-in for the chart control of System.Windows.Forms.DataVisualization. Mono ships that
' assembly only as a shell whose members throw NotImplementedException (Chart.BeginInit,
' ApplyPaletteColors, adding a series or a chart area), so the explorer's window could not open.
' This holds only the members that 004_MaterialDatabaseGUI calls. It keeps the series, points,
' areas, axes and legends that the code gives it, repaints when they change, and draws each
' series as plain lines (dash-dot where the series asks) or dots scaled to its points, with the axis
' titles and, where the chart has a legend, the name of each series shown in it; it is no charting
' engine.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace System.Windows.Forms.DataVisualization.Charting

Public Enum SeriesChartType
    Point = 0
    Spline = 4
End Enum

Public Enum ChartDashStyle
    Dash = 1
    DashDot = 2
    Solid = 5
End Enum

Public Enum MarkerStyle
    Circle = 2
End Enum

Public MustInherit Class ChartNamedElement
    Public Property Name As String = ""
End Class

Public Class ChartNamedElementCollection(Of T As {ChartNamedElement, New})
    Inherits Collection(Of T)

    ''' <summary>Called after each change with the element put in (Nothing on removal), so the chart repaints.</summary>
    Friend Changed As Action(Of T)

    Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As T)
        MyBase.InsertItem(index, item)
        Changed?.Invoke(item)
    End Sub

    Protected Overrides Sub SetItem(ByVal index As Integer, ByVal item As T)
        MyBase.SetItem(index, item)
        Changed?.Invoke(item)
    End Sub

    Protected Overrides Sub RemoveItem(ByVal index As Integer)
        MyBase.RemoveItem(index)
        Changed?.Invoke(Nothing)
    End Sub

    Protected Overrides Sub ClearItems()
        MyBase.ClearItems()
        Changed?.Invoke(Nothing)
    End Sub

    Public Overloads Function Add(ByVal name As String) As T
        Dim Element As New T()
        Element.Name = name
        Add(Element)
        Return Element
    End Function

    Default Public Overloads ReadOnly Property Item(ByVal name As String) As T
        Get
            Return Me.First(Function(e) e.Name = name)
        End Get
    End Property
End Class

Public Class Grid
    Public Property Enabled As Boolean = True
    Public Property LineColor As Color = Color.Black
    Public Property LineDashStyle As ChartDashStyle = ChartDashStyle.Solid
End Class

Public Class LabelStyle
    Public Property Format As String = ""
    Public Property Font As Font = New Font("Microsoft Sans Serif", 8)
End Class

Public Class Axis
    Public Property Title As String = ""
    Public Property IsStartedFromZero As Boolean = True
    Public Property MajorGrid As New Grid()
    Public Property MinorGrid As New Grid() With {.Enabled = False}
    Public Property LabelStyle As New LabelStyle()
End Class

Public Class ChartArea
    Inherits ChartNamedElement

    ''' <summary>Axes(0) is X and Axes(1) is Y, as the callers use them.</summary>
    Public ReadOnly Property Axes As Axis() = {New Axis(), New Axis()}

    Public ReadOnly Property AxisY As Axis
        Get
            Return Axes(1)
        End Get
    End Property
End Class

Public Class Legend
    Inherits ChartNamedElement
    Public Property Font As Font = New Font("Microsoft Sans Serif", 8)
End Class

Public Class DataPoint
    Public Property XValue As Double
    Public Property YValues As Double() = {0}
End Class

Public Class DataPointCollection
    Inherits Collection(Of DataPoint)

    ''' <summary>Called after each change, so the chart repaints.</summary>
    Friend Changed As Action

    Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As DataPoint)
        MyBase.InsertItem(index, item)
        Changed?.Invoke()
    End Sub

    Protected Overrides Sub SetItem(ByVal index As Integer, ByVal item As DataPoint)
        MyBase.SetItem(index, item)
        Changed?.Invoke()
    End Sub

    Protected Overrides Sub RemoveItem(ByVal index As Integer)
        MyBase.RemoveItem(index)
        Changed?.Invoke()
    End Sub

    Protected Overrides Sub ClearItems()
        MyBase.ClearItems()
        Changed?.Invoke()
    End Sub

    Public Overloads Function Add(ByVal y As Double) As DataPoint
        Dim Point As New DataPoint() With {.XValue = Count + 1, .YValues = {y}}
        Add(Point)
        Return Point
    End Function
End Class

Public Class Series
    Inherits ChartNamedElement
    Public Property ChartType As SeriesChartType
    Public Property ChartArea As String = ""
    Public Property Legend As String = ""
    Public Property Color As Color = Color.Empty
    Public Property BorderColor As Color = Color.Empty
    Public Property BorderWidth As Integer = 1
    Public Property BorderDashStyle As ChartDashStyle = ChartDashStyle.Solid
    Public Property MarkerStyle As MarkerStyle
    Public Property MarkerColor As Color = Color.Empty
    Public Property MarkerSize As Integer = 5
    Public Property IsVisibleInLegend As Boolean = True
    Public ReadOnly Property Points As New DataPointCollection()
End Class

Public Class Chart
    Inherits Control
    Implements ISupportInitialize

    Private Shared ReadOnly Palette As Color() = {Color.SteelBlue, Color.OrangeRed, Color.SeaGreen, Color.DarkViolet, Color.Goldenrod, Color.Teal, Color.Crimson, Color.SaddleBrown}

    Public ReadOnly Property ChartAreas As New ChartNamedElementCollection(Of ChartArea)()
    Public ReadOnly Property Series As New ChartNamedElementCollection(Of Series)()
    Public ReadOnly Property Legends As New ChartNamedElementCollection(Of Legend)()
    Public Property BorderlineColor As Color = Color.Empty
    Public Property BorderlineDashStyle As ChartDashStyle

    Public Sub New()
        DoubleBuffered = True
        BackColor = Color.White
        ' Repaint whenever the series, their points or the areas change, as a chart control does.
        Series.Changed = Sub(s As Series)
                             If s IsNot Nothing Then s.Points.Changed = Sub() Invalidate()
                             Invalidate()
                         End Sub
        ChartAreas.Changed = Sub(a As ChartArea) Invalidate()
    End Sub

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements ISupportInitialize.EndInit
    End Sub

    ''' <summary>Gives each series that has no color of its own the next palette color.</summary>
    Public Sub ApplyPaletteColors()
        For i As Integer = 0 To Series.Count - 1
            If Series(i).Color.IsEmpty Then Series(i).Color = Palette(i Mod Palette.Length)
        Next
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim g As Graphics = e.Graphics
        If Not BorderlineColor.IsEmpty Then g.DrawRectangle(New Pen(BorderlineColor), 0, 0, Width - 1, Height - 1)
        Dim All = Series.SelectMany(Function(s) s.Points).ToList()
        If All.Count = 0 Then Return
        ' The legend, right of the plot and at most half the chart wide: for each series shown in
        ' it, a stroke of its pen and its name, wrapped to the legend's width.
        Dim Listed As List(Of Series) = If(Legends.Count = 0, New List(Of Series)(), Series.Where(Function(s) s.IsVisibleInLegend).ToList())
        Dim LegendWidth As Integer = If(Listed.Count = 0, 0, Math.Min(40 + CInt(Listed.Max(Function(s) g.MeasureString(s.Name, Legends(0).Font).Width)), Width \ 2))
        Dim Plot As New Rectangle(50, 10, Math.Max(Width - 60 - LegendWidth, 1), Math.Max(Height - 40, 1))
        Dim MinX As Double = All.Min(Function(p) p.XValue), MaxX As Double = All.Max(Function(p) p.XValue)
        Dim MinY As Double = All.Min(Function(p) p.YValues(0)), MaxY As Double = All.Max(Function(p) p.YValues(0))
        If MaxX = MinX Then MaxX = MinX + 1
        If MaxY = MinY Then MaxY = MinY + 1
        g.DrawRectangle(Pens.Gray, Plot)
        Dim ToPixel = Function(p As DataPoint) New PointF(CSng(Plot.Left + (p.XValue - MinX) / (MaxX - MinX) * Plot.Width), CSng(Plot.Bottom - (p.YValues(0) - MinY) / (MaxY - MinY) * Plot.Height))
        For i As Integer = 0 To Series.Count - 1
            Dim s As Series = Series(i)
            Dim Pts As PointF() = s.Points.Select(ToPixel).ToArray()
            If s.ChartType = SeriesChartType.Point OrElse Pts.Length = 1 Then
                For Each p As PointF In Pts
                    g.FillEllipse(New SolidBrush(SeriesPen(i).Color), p.X - 3, p.Y - 3, 6, 6)
                Next
            ElseIf Pts.Length > 1 Then
                g.DrawLines(SeriesPen(i), Pts)
            End If
        Next
        Dim Top As Single = Plot.Top
        For Each s As Series In Listed
            Dim Text As New RectangleF(Plot.Right + 36, Top, Math.Max(LegendWidth - 40, 1), g.MeasureString(s.Name, Legends(0).Font, Math.Max(LegendWidth - 40, 1)).Height)
            g.DrawLine(SeriesPen(Series.IndexOf(s)), Plot.Right + 8, Top + Legends(0).Font.Height \ 2, Plot.Right + 32, Top + Legends(0).Font.Height \ 2)
            g.DrawString(s.Name, Legends(0).Font, Brushes.Black, Text)
            Top += Text.Height + 4
        Next
        g.DrawString(MinY.ToString("G4") & " .. " & MaxY.ToString("G4"), Font, Brushes.Black, 0, 0)
        g.DrawString(MinX.ToString("G4") & " .. " & MaxX.ToString("G4"), Font, Brushes.Black, Plot.Left, Plot.Bottom + 2)
        If ChartAreas.Count > 0 Then
            g.DrawString(ChartAreas(0).Axes(0).Title, Font, Brushes.Black, Plot.Left + 120, Plot.Bottom + 2)
            g.DrawString(ChartAreas(0).Axes(1).Title, Font, Brushes.Black, Plot.Left + 4, Plot.Top + 2)
        End If
    End Sub

    ''' <summary>The pen of series i: its color (else the palette's), width and dash style.</summary>
    Private Function SeriesPen(ByVal i As Integer) As Pen
        Dim s As Series = Series(i)
        Dim Line As New Pen(If(s.Color.IsEmpty, Palette(i Mod Palette.Length), s.Color), s.BorderWidth)
        If s.BorderDashStyle = ChartDashStyle.DashDot Then Line.DashStyle = Drawing2D.DashStyle.DashDot
        Return Line
    End Function
End Class

End Namespace
