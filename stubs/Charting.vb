' Stand-in for the chart of System.Windows.Forms.DataVisualization, whose Mono build is only a
' shell: the members that frmShowMessung uses, each chart area drawn as a ZedGraph pane.
Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum ChartImageWrapMode
        Unscaled
    End Enum

    Public Enum ChartDashStyle
        NotSet
        Solid
    End Enum

    Public Enum BorderSkinStyle
        None
        Emboss
    End Enum

    <Flags>
    Public Enum LabelAutoFitStyles
        None = 0
        StaggeredLabels = 4
        LabelsAngleStep30 = 16
        WordWrap = 128
    End Enum

    Public Enum ChartImageAlignmentStyle
        TopLeft
        Center
    End Enum

    Public Enum SeriesChartType
        FastLine
    End Enum

    Public Enum AxisType
        Primary
        Secondary
    End Enum

    Public Class ChartNamedElement
        Public Name As String = ""
    End Class

    ''' <summary>
    ''' A list of chart elements that is also read by name.
    ''' </summary>
    Public Class NamedCollection(Of T As ChartNamedElement)
        Inherits List(Of T)

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As T
            Get
                ' A name that is not in the list gives Nothing in this stub, unlike the library,
                ' which throws an ArgumentException; Draw depends on the Nothing when an area has
                ' no back image.
                Return Find(Function(element) element.Name = name)
            End Get
        End Property
    End Class

    Public Class SeriesCollection
        Inherits NamedCollection(Of Series)

        Public Overloads Function Add(ByVal name As String) As Series
            Dim s As New Series With {.Name = name}
            Add(s)
            Return s
        End Function
    End Class

    Public Class DataPointCollection
        Inherits ZedGraph.PointPairList

        ''' <summary>
        ''' Adds a point at the next position; only the first Y value is drawn.
        ''' </summary>
        Public Overloads Sub Add(ByVal ParamArray yValues() As Double)
            MyBase.Add(Count, yValues(0))
        End Sub
    End Class

    Public Class Series
        Inherits ChartNamedElement
        Public ChartType As SeriesChartType
        Public Color As Color = Color.Black
        Public BorderWidth As Integer = 1
        Public ChartArea As String = ""
        Public YAxisType As AxisType
        Public ReadOnly Points As New DataPointCollection
    End Class

    Public Class Legend
        Inherits ChartNamedElement
        Public Enabled As Boolean = True
    End Class

    Public Class NamedImage
        Inherits ChartNamedElement
        Public Image As Image

        Public Sub New(ByVal name As String, ByVal image As Image)
            Me.Name = name
            Me.Image = image
        End Sub
    End Class

    Public Class BorderSkin
        Public PageColor As Color
        Public SkinStyle As BorderSkinStyle
    End Class

    ''' <summary>
    ''' Where an element stands, in percent of the chart.
    ''' </summary>
    Public Class ElementPosition
        Public Auto As Boolean = True
        Public X, Y As Single
        Public Width, Height As Single
    End Class

    Public Class Area3DStyle
        Public Inclination, Perspective, Rotation, WallWidth As Integer
        Public IsClustered, IsRightAngleAxes As Boolean
    End Class

    Public Class Cursor
        Public IsUserEnabled, IsUserSelectionEnabled As Boolean
    End Class

    Public Class Grid
        Public Enabled As Boolean = True
        Public LineColor As Color = Color.Black
    End Class

    Public Class LabelStyle
        Public Enabled As Boolean = True
        Public Font As New Font("Microsoft Sans Serif", 8)
        Public ForeColor As Color = Color.Black
        Public Format As String = ""
        Public IsEndLabelVisible As Boolean = True
    End Class

    Public Class Axis
        Public LabelAutoFitStyle As LabelAutoFitStyles
        Public ReadOnly LabelStyle As New LabelStyle
        Public LineColor As Color = Color.Black
        Public LineWidth As Integer = 1
        Public ReadOnly MajorGrid As New Grid
        Public ReadOnly MinorGrid As New Grid With {.Enabled = False}
        Public Maximum As Double = Double.NaN
        Public Title As String = ""
        Public IsMarginVisible As Boolean = True
    End Class

    Public Class ChartArea
        Inherits ChartNamedElement
        Public AlignWithChartArea As String = ""
        Public ReadOnly Area3DStyle As New Area3DStyle
        Public ReadOnly AxisX As New Axis
        Public ReadOnly AxisY As New Axis
        Public ReadOnly AxisY2 As New Axis
        Public BackColor As Color = Color.White
        Public BackImage As String = ""
        Public BackImageAlignment As ChartImageAlignmentStyle
        Public BackImageWrapMode As ChartImageWrapMode
        Public BackSecondaryColor As Color
        Public BorderColor As Color = Color.Black
        Public ReadOnly CursorX As New Cursor
        Public ShadowColor As Color
        Public ReadOnly Position As New ElementPosition
    End Class

    Public Class PrintingManager
        Private ReadOnly chart As Chart
        Public PrintDocument As Global.System.Drawing.Printing.PrintDocument

        Public Sub New(ByVal chart As Chart)
            Me.chart = chart
        End Sub

        ''' <summary>
        ''' PrintDocument is a plain field that stays Nothing until the caller sets it, unlike the
        ''' library, whose property creates a document that already prints the chart.
        ''' </summary>
        Public Sub PrintPreview()
            Using dialog As New PrintPreviewDialog With {.Document = PrintDocument}
                dialog.ShowDialog()
            End Using
        End Sub

        Public Sub PrintPaint(ByVal g As Graphics, ByVal position As Rectangle)
            chart.Draw(g, position)
        End Sub
    End Class

    Public Class Chart
        Inherits Control
        Implements Global.System.ComponentModel.ISupportInitialize

        Public BackImageWrapMode As ChartImageWrapMode
        Public BackSecondaryColor As Color
        Public BorderlineColor As Color = Color.Black
        Public BorderlineDashStyle As ChartDashStyle
        Public BorderlineWidth As Integer = 1
        Public ReadOnly BorderSkin As New BorderSkin
        Public ReadOnly ChartAreas As New NamedCollection(Of ChartArea)
        Public ReadOnly Legends As New NamedCollection(Of Legend)
        Public ReadOnly Series As New SeriesCollection
        Public ReadOnly Images As New NamedCollection(Of NamedImage)
        Public ReadOnly Printing As PrintingManager

        Public Sub New()
            Printing = New PrintingManager(Me)
            BackColor = Color.White
            DoubleBuffered = True
            ResizeRedraw = True
        End Sub

        Public Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Draw(e.Graphics, ClientRectangle)
        End Sub

        ''' <summary>
        ''' Draws the chart into bounds: each area where its Position puts it, its series as lines.
        ''' </summary>
        Friend Sub Draw(ByVal g As Graphics, ByVal bounds As Rectangle)
            Using back As New SolidBrush(BackColor)
                g.FillRectangle(back, bounds)
            End Using

            Dim panes As New Dictionary(Of String, ZedGraph.GraphPane)
            For Each area In ChartAreas
                Dim p = area.Position
                Dim pane As New ZedGraph.GraphPane(New RectangleF(bounds.X + bounds.Width * p.X / 100, bounds.Y + bounds.Height * p.Y / 100,
                                                                  bounds.Width * p.Width / 100, bounds.Height * p.Height / 100), "", "", "")
                pane.IsFontsScaled = False
                pane.Title.IsVisible = False
                pane.Border.IsVisible = False
                pane.Fill.IsVisible = False
                pane.Chart.Fill.IsVisible = False
                ' Any enabled legend puts a ZedGraph legend into every pane, listing only that
                ' pane's series, unlike the library, which draws each legend as one separate
                ' element of the chart.
                pane.Legend.IsVisible = Legends.Exists(Function(l) l.Enabled)
                For Each s In Series.FindAll(Function(x) x.ChartArea = area.Name)
                    Dim curve = pane.AddCurve(s.Name, s.Points, s.Color, ZedGraph.SymbolType.None)
                    curve.Line.Width = s.BorderWidth
                    curve.IsY2Axis = (s.YAxisType = AxisType.Secondary)
                    pane.Y2Axis.IsVisible = pane.Y2Axis.IsVisible OrElse curve.IsY2Axis
                Next
                SetAxis(pane.XAxis, area.AxisX)
                SetAxis(pane.YAxis, area.AxisY)
                SetAxis(pane.Y2Axis, area.AxisY2)
                pane.AxisChange(g)
                pane.Chart.Rect = pane.CalcChartRect(g)
                panes(area.Name) = pane
            Next

            For Each area In ChartAreas
                Dim pane = panes(area.Name)
                If panes.ContainsKey(area.AlignWithChartArea) Then
                    Dim inner = panes(area.AlignWithChartArea).Chart.Rect
                    pane.Chart.Rect = New RectangleF(inner.X, pane.Chart.Rect.Y, inner.Width, pane.Chart.Rect.Height)
                End If
                Dim r = pane.Chart.Rect
                Using back As New SolidBrush(area.BackColor)
                    g.FillRectangle(back, r)
                End Using
                Dim img = Images(area.BackImage)
                If img IsNot Nothing Then
                    Dim state = g.Save()
                    g.SetClip(r, Drawing2D.CombineMode.Intersect)
                    ' The image is always centred at its own size, whatever BackImageAlignment and
                    ' BackImageWrapMode say, unlike the library, which places and tiles it by
                    ' those settings.
                    g.DrawImage(img.Image, r.X + (r.Width - img.Image.Width) / 2, r.Y + (r.Height - img.Image.Height) / 2, img.Image.Width, img.Image.Height)
                    g.Restore(state)
                End If
                pane.Draw(g)
            Next

            ' BorderSkin is not drawn in this stub, unlike the library, which frames the chart by
            ' SkinStyle and PageColor; only a solid borderline is drawn.
            If BorderlineDashStyle = ChartDashStyle.Solid AndAlso BorderlineWidth > 0 Then
                Using pen As New Pen(BorderlineColor, BorderlineWidth)
                    g.DrawRectangle(pen, bounds.X, bounds.Y, bounds.Width - 1, bounds.Height - 1)
                End Using
            End If
        End Sub

        Private Shared Sub SetAxis(ByVal z As ZedGraph.Axis, ByVal a As Axis)
            z.Title.Text = a.Title
            z.Title.IsVisible = (a.Title <> "")
            z.Title.FontSpec.Size = a.LabelStyle.Font.Size
            z.Scale.FontSpec.Size = a.LabelStyle.Font.Size
            z.Scale.FontSpec.Family = a.LabelStyle.Font.Name
            z.Scale.FontSpec.IsBold = a.LabelStyle.Font.Bold
            z.Scale.FontSpec.FontColor = a.LabelStyle.ForeColor
            z.Scale.IsVisible = a.LabelStyle.Enabled
            If a.LabelStyle.Format <> "" Then z.Scale.Format = a.LabelStyle.Format
            z.Scale.IsSkipLastLabel = Not a.LabelStyle.IsEndLabelVisible
            If Not Double.IsNaN(a.Maximum) Then z.Scale.Max = a.Maximum
            z.MajorGrid.IsVisible = a.MajorGrid.Enabled
            z.MajorGrid.Color = a.MajorGrid.LineColor
            z.MinorGrid.IsVisible = a.MinorGrid.Enabled
            z.Color = a.LineColor
        End Sub
    End Class
End Namespace
