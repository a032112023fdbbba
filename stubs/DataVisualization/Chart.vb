' Stand-in for the Chart control of System.Windows.Forms.DataVisualization.Charting, which Mono does not
' implement and no package serves for net48. It has only the members that HistoryChart and Form1 use and
' draws the first series as a line.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Public Enum ChartDashStyle
    NotSet
    Solid
End Enum

''' <summary>
''' Spline is drawn as straight segments between points in this stub, while the library's Chart
''' draws a smooth curve through them.
''' </summary>
Public Enum SeriesChartType
    Spline
End Enum

Public Class Chart
    Inherits Control
    Implements ISupportInitialize

    Public ReadOnly Property ChartAreas As New ChartAreaCollection
    Public ReadOnly Property Legends As New Collection(Of Legend)
    Public ReadOnly Property Series As New SeriesCollection(Me)
    Public Property BorderlineColor As Color
    Public Property BorderlineDashStyle As ChartDashStyle
    Public Property BorderlineWidth As Integer = 1

    Public Sub New()
        SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.ResizeRedraw, True)
    End Sub

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements ISupportInitialize.EndInit
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim g As Graphics = e.Graphics
        If BorderlineDashStyle <> ChartDashStyle.NotSet AndAlso BorderlineWidth > 0 Then
            Using p As New Pen(BorderlineColor, BorderlineWidth)
                g.DrawRectangle(p, BorderlineWidth / 2.0F, BorderlineWidth / 2.0F, Width - BorderlineWidth, Height - BorderlineWidth)
            End Using
        End If
        Dim area As New RectangleF(50, 10, Width - 60, Height - 20)
        If area.Width < 10 OrElse area.Height < 10 Then Return
        If ChartAreas.Count > 0 AndAlso ChartAreas(0).AxisX.MajorGrid.LineWidth > 0 Then
            Using p As New Pen(Color.Gray, ChartAreas(0).AxisX.MajorGrid.LineWidth)
                For i As Integer = 0 To 10
                    g.DrawLine(p, area.X + area.Width * i / 10, area.Top, area.X + area.Width * i / 10, area.Bottom)
                Next
            End Using
        End If
        If Series.Count = 0 OrElse Series(0).Points.Count = 0 Then Return
        Dim points As Collection(Of PointF) = Series(0).Points
        Dim minX, maxX, minY, maxY As Single
        minX = points(0).X : maxX = minX : minY = points(0).Y : maxY = minY
        For Each p As PointF In points
            minX = Math.Min(minX, p.X) : maxX = Math.Max(maxX, p.X)
            minY = Math.Min(minY, p.Y) : maxY = Math.Max(maxY, p.Y)
        Next
        If maxY = minY Then
            minY -= 1
            maxY += 1
        End If
        Dim spanX As Single = If(maxX = minX, 1, maxX - minX), spanY As Single = maxY - minY
        Dim line(points.Count - 1) As PointF
        For i As Integer = 0 To points.Count - 1
            line(i) = New PointF(area.X + (points(i).X - minX) / spanX * area.Width, area.Bottom - (points(i).Y - minY) / spanY * area.Height)
        Next
        g.SmoothingMode = SmoothingMode.AntiAlias
        g.DrawString(maxY.ToString(), Font, Brushes.Black, 2, area.Top)
        g.DrawString(minY.ToString(), Font, Brushes.Black, 2, area.Bottom - Font.Height)
        Using p As New Pen(Color.SteelBlue, Math.Max(1, Series(0).BorderWidth))
            If line.Length = 1 Then g.DrawEllipse(p, line(0).X - 1, line(0).Y - 1, 2, 2) Else g.DrawLines(p, line)
        End Using
    End Sub
End Class

Public Class ChartAreaCollection
    Inherits Collection(Of ChartArea)

    ''' <summary>
    ''' An unknown name gives Nothing in this stub, while the library's named collections throw an
    ''' ArgumentException.
    ''' </summary>
    Default Public Overloads ReadOnly Property Item(name As String) As ChartArea
        Get
            For Each area As ChartArea In Me
                If area.Name = name Then Return area
            Next
            Return Nothing
        End Get
    End Property
End Class

Public Class SeriesCollection
    Inherits Collection(Of Series)

    Private ReadOnly Owner As Chart

    Friend Sub New(owner As Chart)
        Me.Owner = owner
    End Sub

    Protected Overrides Sub InsertItem(index As Integer, item As Series)
        item.Points.Owner = Owner
        MyBase.InsertItem(index, item)
    End Sub
End Class

Public Class ChartArea
    Public Property Name As String
    Public ReadOnly Property AxisX As New Axis
End Class

''' <summary>
''' LabelStyle, ScaleView and ScrollBar only hold their values in this stub and never change what is
''' drawn, while the library's Chart applies them to the axis.
''' </summary>
Public Class Axis
    Public ReadOnly Property LabelStyle As New LabelStyle
    Public Property MajorGrid As New Grid
    Public ReadOnly Property ScaleView As New AxisScaleView
    Public ReadOnly Property ScrollBar As New AxisScrollBar
End Class

Public Class LabelStyle
    Public Property Enabled As Boolean = True
End Class

Public Class Grid
    Public Property LineWidth As Integer = 1
End Class

Public Class AxisScaleView
    Public Property Zoomable As Boolean
End Class

Public Class AxisScrollBar
    Public Property IsPositionedInside As Boolean
End Class

Public Class Legend
    Public Property Enabled As Boolean = True
    Public Property Name As String
End Class

Public Class SmartLabelStyle
    Public Property Enabled As Boolean = True
End Class

Public Class Series
    Public Property ChartArea As String
    Public Property ChartType As SeriesChartType
    Public Property Legend As String
    Public Property Name As String
    Public Property BorderWidth As Integer = 1
    Public ReadOnly Property SmartLabelStyle As New SmartLabelStyle
    Public ReadOnly Property Points As New DataPointCollection
End Class

' The points as X/Y pairs; each change repaints the chart, except between SuspendUpdates and ResumeUpdates.
Public Class DataPointCollection
    Inherits Collection(Of PointF)

    Friend Owner As Chart
    Private Suspended As Integer

    Public Sub AddXY(x As Double, y As Double)
        Add(New PointF(CSng(x), CSng(y)))
    End Sub

    Public Sub SuspendUpdates()
        Suspended += 1
    End Sub

    Public Sub ResumeUpdates()
        Suspended = Math.Max(0, Suspended - 1)
        Changed()
    End Sub

    Private Sub Changed()
        If Suspended = 0 AndAlso Owner IsNot Nothing Then Owner.Invalidate()
    End Sub

    Protected Overrides Sub InsertItem(index As Integer, item As PointF)
        MyBase.InsertItem(index, item)
        Changed()
    End Sub

    Protected Overrides Sub RemoveItem(index As Integer)
        MyBase.RemoveItem(index)
        Changed()
    End Sub

    Protected Overrides Sub ClearItems()
        MyBase.ClearItems()
        Changed()
    End Sub
End Class
