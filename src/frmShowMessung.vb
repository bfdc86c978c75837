' Shows one saved battery discharge measurement in its own window. On load the form reads the file
' path from its Tag and builds the two chart areas. It then deserialises the file into clsXML,
' fills the summary labels, and passes the four ';'-terminated series strings to Import_Chart.
' Import_Chart plots each series and rebuilds it into clsMessFile. Load_ChartSetup must run before
' Import_Chart: it creates the Series objects that receive the points and empties the clsMessFile
' strings that Import_Chart appends to. Printing reads back those labels and clsMessFile's rated
' values, and saving copies the loaded file unchanged.
Imports System.Xml.Serialization
Imports System.IO
Imports System.Drawing.Printing
Imports System.Windows.Forms.DataVisualization.Charting
Public Class frmShowMessung

    ''' <summary>
    ''' This holds the series strings and sample count rebuilt from the loaded file, and its rated
    ''' values, in the shape Write_XML serialises.
    ''' </summary>
    Private clsMessFile As New clsXML
    ''' <summary>
    ''' Load_ChartSetup replaces each of these four with a series it adds to Chart1, so points added
    ''' by Import_Chart reach the chart only after that call.
    ''' </summary>
    Private Series1 As New Series
    Private SeriesCapacity As New Series
    Private Series2 As New Series
    Private SeriesCPU As New Series

    ''' <summary>
    ''' Reads one measurement file with XmlSerializer and turns its totals into label texts. Each
    ''' total is also shown as a rounded percentage of its rated value. It then hands the raw series
    ''' strings to Import_Chart and rates the result.
    ''' </summary>
    Private Sub Import_Chart_from_File(ByVal Pfad As String)

        Try

            Dim sd As clsXML

            ' FileMode.Open throws when the file is missing, and the catch below reports it,
            ' leaving the labels untouched.
            Using fs As New FileStream(Pfad, FileMode.Open)
                Dim serializer As New XmlSerializer(GetType(clsXML))
                ' Deserialize returns Object, and the assignment to clsXML relies on VB's implicit
                ' conversion.
                sd = serializer.Deserialize(fs)

                With sd

                    Me.Text = .Datum
                    lblStartStand.Text = .StartProzent & "%"

                    lblLaufzeit.Text = GetTimeInterval(.Sekunden)

                    ' The division yields a fractional value, and assigning it to an Integer
                    ' rounds it. For example, 4150 mAh of 4400 rated gives 415000 / 4400 = 94.3,
                    ' shown as 94%. A rated capacity of 0 makes this step throw, so the catch
                    ' reports it and the later labels stay unset.
                    Dim Restkapazität As Integer = ((.GesKap * 100) / .NennKapazität)
                    ' Int drops the fraction of the measured capacity, so 4150.7 shows as "4150
                    ' mAh". The percentage beside it is rounded, not truncated.
                    lblIstMAh.Text = Int(.GesKap) & " mAh (" & Restkapazität & "%)"

                    ' Divides the stored energy by 1000 to get the value the label shows in Wh.
                    ' For example, 52340 becomes 52.34, which FormatNumber shows as "52.3".
                    Dim dGesEnrg As Double = .GesEnrg / 1000
                    ' With 57 Wh rated, 52.34 * 100 / 57 = 91.8 rounds to 92, which falls in the
                    ' "Sehr Gut" range below.
                    Restkapazität = ((dGesEnrg * 100) / .NennEnergie)
                    lblIstWh.Text = FormatNumber(dGesEnrg, 1) & " Wh (" & Restkapazität & "%)"

                    lblNennC.Text = .NennKapazität & " mAh"
                    lblNennWh.Text = .NennEnergie & " Wh"

                    ' pd_PrintPage prints the rated values from clsMessFile.
                    clsMessFile.NennKapazität = .NennKapazität
                    clsMessFile.NennEnergie = .NennEnergie
                    clsMessFile.NennSpannung = .NennSpannung

                    ' The strings reach Import_Chart still ending in ';', and it trims that ending
                    ' itself.
                    Import_Chart(.sSerie1, .sSerie2, .sSerieCapacity, .sSerieCPU)

                    ' This tests the energy percentage, because Restkapazität was overwritten above.
                    ' Below 70 and above 110 both rate "Schlecht".
                    Select Case Restkapazität
                        Case 70 To 89
                            lblTendenz.Text = "Gut"
                        Case 90 To 110
                            lblTendenz.Text = "Sehr Gut"
                        Case Else
                            lblTendenz.Text = "Schlecht"
                    End Select
                End With

            End Using

        Catch ex As Exception
            ' Any failure in reading, converting or plotting ends here, and the window stays open
            ' with whatever labels were already set.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Empties clsMessFile's series strings and removes every series from Chart1. It then adds four
    ''' series: voltage and capacity in area "Default", current and CPU in area "ChartAreaStrom".
    ''' The chart must already have areas with those names and a legend "Legend1", since lookups by
    ''' name fail for a missing item.
    ''' </summary>
    Private Sub Load_ChartSetup()

        ' Import_Chart only appends to these strings, so they must start empty before each load.
        clsMessFile.sSerie1 = ""
        clsMessFile.sSerie2 = ""
        clsMessFile.sSerieCapacity = ""
        clsMessFile.sSerieCPU = ""


        Chart1.Legends.Item("Legend1").Enabled = False

        ' Clear old Values
        Chart1.Series.Clear()

        '########################
        '### Voltage ############
        '########################

        Series1 = Chart1.Series.Add("Volt")
        ' FastLine draws plain connected lines, which suits the long per-second series.
        Series1.ChartType = SeriesChartType.FastLine
        Series1.Color = Color.Blue
        Series1.BorderWidth = 1
        Series1.ChartArea = "Default"


        ' ###############################
        ' ### Strom / CPU #############
        ' ###############################

        Series2 = Chart1.Series.Add("Strom")
        Series2.ChartType = SeriesChartType.FastLine
        Series2.Color = Color.Red
        Series2.BorderWidth = 1
        Series2.ChartArea = "ChartAreaStrom"

        SeriesCPU = Chart1.Series.Add("CPU")
        SeriesCPU.ChartType = SeriesChartType.FastLine
        SeriesCPU.Color = Color.DarkCyan
        SeriesCPU.BorderWidth = 1
        SeriesCPU.ChartArea = "ChartAreaStrom"
        ' The CPU percentage goes on the right-hand axis, so its 0–110 scale stays apart from the
        ' current scale on the left axis.
        SeriesCPU.YAxisType = AxisType.Secondary

        ' The fixed top of 110 leaves room above 100% for percentage curves, and the minimum stays
        ' automatic.
        Chart1.ChartAreas("ChartAreaStrom").AxisY2.Maximum = 110
        Chart1.ChartAreas("ChartAreaStrom").AxisY2.MajorGrid.Enabled = False
        Chart1.ChartAreas("ChartAreaStrom").AxisY2.MinorGrid.Enabled = False
        Chart1.ChartAreas("ChartAreaStrom").AxisY2.LabelStyle.ForeColor = Color.DarkCyan
        ' The custom format "#" prints whole numbers and leaves zero blank.
        Chart1.ChartAreas("ChartAreaStrom").AxisY2.LabelStyle.Format = "#"

        Chart1.ChartAreas("ChartAreaStrom").AxisX.LabelStyle.Format = "#"
        ' Hides the labels at both ends of the x axis.
        Chart1.ChartAreas("ChartAreaStrom").AxisX.LabelStyle.IsEndLabelVisible = False

        ' ###############################
        ' ## ø Capacity Analysing ###
        ' ###############################

        SeriesCapacity = Chart1.Series.Add("NennC")
        SeriesCapacity.ChartType = SeriesChartType.FastLine
        SeriesCapacity.Color = Color.DarkGreen
        SeriesCapacity.BorderWidth = 1
        SeriesCapacity.ChartArea = "Default"
        ' The capacity percentage shares the voltage area but uses its own right-hand axis with
        ' the same fixed 110 top.
        SeriesCapacity.YAxisType = AxisType.Secondary

        Chart1.ChartAreas("Default").AxisY2.Maximum = 110
        Chart1.ChartAreas("Default").AxisY2.MajorGrid.Enabled = False
        Chart1.ChartAreas("Default").AxisY2.MinorGrid.Enabled = False
        Chart1.ChartAreas("Default").AxisY2.LabelStyle.Format = "#"
        Chart1.ChartAreas("Default").AxisX.LabelStyle.IsEndLabelVisible = False

        ' Label Text
        Chart1.ChartAreas(0).BackColor = Color.WhiteSmoke
        ' Index 0 gets the voltage titles and index 1 gets the current and CPU titles. So the
        ' order of areas in the collection must match "Default" first, then "ChartAreaStrom".
        Chart1.ChartAreas(1).BackColor = Color.WhiteSmoke
        Chart1.ChartAreas(1).AxisX.Title = "Zeit (sec.)"
        Chart1.ChartAreas(0).AxisY.Title = "Voltage (V)"
        Chart1.ChartAreas(1).AxisY.Title = "Strom (A)"
        Chart1.ChartAreas(1).AxisY2.Title = "CPU Auslastung %"
        Chart1.ChartAreas(0).AxisY2.Title = "Ist-Kapazität %"

        ' ###############################
        ' ## BackImage Insert    #########
        ' ###############################


        Dim img As New NamedImage("Background", My.Resources.Logo)
        ' The area refers to the image by its name "Background", so the name in the image list and
        ' in BackImage must match.
        Chart1.Images.Add(img)
        Chart1.ChartAreas(0).BackImage = "Background"

        Chart1.ChartAreas(0).Position.Auto = True
        ' Position values are percentages of the chart. Area 0 covers 3 to 53 from the top and
        ' area 1 covers 55 to 98, both 95 wide from 2.
        Chart1.ChartAreas(0).Position.Height = 50
        Chart1.ChartAreas(0).Position.Width = 95
        Chart1.ChartAreas(0).Position.X = 2
        Chart1.ChartAreas(0).Position.Y = 3

        Chart1.ChartAreas(1).Position.Auto = True
        Chart1.ChartAreas(1).Position.Height = 43
        Chart1.ChartAreas(1).Position.Width = 95
        Chart1.ChartAreas(1).Position.X = 2
        Chart1.ChartAreas(1).Position.Y = 55

        ' Without the margin, each x axis starts and ends exactly at its first and last point.
        Chart1.ChartAreas(0).AxisX.IsMarginVisible = False
        Chart1.ChartAreas(1).AxisX.IsMarginVisible = False

    End Sub

    ''' <summary>
    ''' Each series string is trimmed and split on ';', and every item becomes one point in its
    ''' series. Each item is also appended back to the matching clsMessFile string. For example,
    ''' "4;5;6;" becomes "4;5;6", which gives three points and restores "4;5;6;". An item that does
    ''' not convert to Double throws, and the catch stops the remaining series.
    ''' </summary>
    Private Sub Import_Chart(ByVal arrSerie1 As String, ByVal arrSerie2 As String, ByVal arrCapazity As String, ByVal arrCPU As String)
        Try
            ' The wait cursor is reset both after the last loop and in the catch, so an error does
            ' not leave it showing.
            Cursor = Cursors.WaitCursor
            '########################
            '### Voltage ############
            '########################
            Dim IntCount As Long = 0

            ' Each stored series ends with ';', and this drops it so Split yields no empty last
            ' item. An empty series string throws here, and the catch below reports it, leaving the
            ' chart partly or wholly unfilled.
            arrSerie1 = arrSerie1.Substring(0, arrSerie1.Length - 1)
            arrSerie2 = arrSerie2.Substring(0, arrSerie2.Length - 1)
            arrCapazity = arrCapazity.Substring(0, arrCapazity.Length - 1)
            arrCPU = arrCPU.Substring(0, arrCPU.Length - 1)
            Dim aryTxtVolt() As String = arrSerie1.Split(";")

            Dim StrValue As String

            For IntCount = 0 To aryTxtVolt.Length - 1 Step 1

                StrValue = aryTxtVolt(IntCount)
                ' The point gets the sample as its first Y value and the index as a second. A line
                ' series draws only the first, and the points follow in the order they are added.
                Series1.Points.Add(New Double() {StrValue, IntCount})
                clsMessFile.sSerie1 = clsMessFile.sSerie1 & StrValue & ";"
            Next


            ' After the loop, IntCount is one past the last index, which is the number of voltage
            ' samples. Three items give 3. The other series may differ in length, and their counts
            ' are not stored.
            clsMessFile.Sekunden = IntCount

            '#########################
            '### ø Capazitysss #######
            '#########################

            Dim aryCapazity() As String = arrCapazity.Split(";")

            For IntCount = 0 To aryCapazity.Length - 1 Step 1

                StrValue = aryCapazity(IntCount)
                SeriesCapacity.Points.Add(New Double() {StrValue, IntCount})
                clsMessFile.sSerieCapacity = clsMessFile.sSerieCapacity & StrValue & ";"
            Next


            '##################
            '### Strom      ###
            '##################

            Dim aryStrom() As String = arrSerie2.Split(";")

            For IntCount = 0 To aryStrom.Length - 1 Step 1

                StrValue = aryStrom(IntCount)
                Series2.Points.Add(New Double() {StrValue, IntCount})
                clsMessFile.sSerie2 = clsMessFile.sSerie2 & StrValue & ";"
            Next

            '#################
            '### CPU Proz. ###
            '#################

            Dim aryCPU() As String = arrCPU.Split(";")

            For IntCount = 0 To aryCPU.Length - 1 Step 1

                StrValue = aryCPU(IntCount)
                SeriesCPU.Points.Add(New Double() {StrValue, IntCount})
                clsMessFile.sSerieCPU = clsMessFile.sSerieCPU & StrValue & ";"
            Next


            Cursor = Cursors.Default


        Catch ex As Exception

            Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub frmShowMessung_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Tag must hold the file path before the form is shown, as the open button below sets it.
        lblPfad.Text = Me.Tag

        Me.BackgroundImage = CreateBitmap(Color.White)
        Me.BackgroundImageLayout = ImageLayout.Stretch

        ' The chart series must exist before the file's points are added, so this call comes
        ' first.
        Load_ChartSetup()
        Import_Chart_from_File(Me.Tag)

    End Sub

    ''' <summary>
    ''' Opens the chosen file in a new window of this form rather than reloading the current one.
    ''' The last folder used is kept with SaveSetting and offered again the next time.
    ''' </summary>
    Private Sub ÖffnenToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ÖffnenToolStripButton.Click
        Try

            With Me.OpenFileDialog1
                .Filter = "Sylelia Files (*.ALxml)|*ALxml|Alle Dateien (*.*)|*.*"
                .FilterIndex = 1
                ' GetSetting returns the default "" when no folder has been stored yet.
                .InitialDirectory = GetSetting(Application.ProductName, "SETUP", "ALFILES", "")
                .Title = "Batterie Messung öffnen"
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    SaveSetting(Application.ProductName, "SETUP", "ALFILES", Path.GetDirectoryName(.FileName))

                    Dim frmAL = New frmShowMessung
                    ' The path travels in Tag, and the new form's Load handler reads it from
                    ' there.
                    frmAL.Tag = .FileName
                    frmAL.Show()
                End If
            End With

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Saving copies the loaded file byte for byte to the chosen name. It does not serialise
    ''' clsMessFile.
    ''' </summary>
    Private Sub SpeichernToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeichernToolStripButton.Click
        Dim savefile As New SaveFileDialog()

        ' DefaultExt is added when the user types a name with no extension.
        savefile.DefaultExt = ".ALxml"
        savefile.Filter = "Sylelia Files|*.ALxml"

        Dim Answer As DialogResult = savefile.ShowDialog()

        If (Answer = System.Windows.Forms.DialogResult.OK) Then

            FileCopy(Me.Tag, savefile.FileName)

        End If

    End Sub

    ''' <summary>
    ''' Serialises clsMessFile as XML to Pfad. FileMode.Create replaces any existing file there.
    ''' </summary>
    Private Sub Write_XML(ByVal Pfad As String)
        Try
            With clsMessFile

                Dim fs As New FileStream(Pfad, FileMode.Create)
                Dim serializer As New XmlSerializer(clsMessFile.GetType)
                serializer.Serialize(fs, clsMessFile)
                fs.Close()
            End With
        Catch ex As Exception
        End Try

    End Sub

    Private Sub DruckenToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DruckenToolStripButton.Click
        Try

            ' Each click builds a new PrintDocument, so pd_PrintPage is attached once to each
            ' document.
            Chart1.Printing.PrintDocument = New Printing.PrintDocument
            Chart1.Printing.PrintDocument.DefaultPageSettings.Landscape = True
            AddHandler Chart1.Printing.PrintDocument.PrintPage, AddressOf pd_PrintPage
            ' The preview dialog raises PrintPage to draw its pages, and it raises it again if the
            ' user prints from there.
            Chart1.Printing.PrintPreview()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Draws one landscape page. It shows a title row, an information table built from label texts
    ''' and clsMessFile's rated values, a remark box, and the chart below. Coordinates use the
    ''' printer Graphics' default units of hundredths of an inch, so the frame from 20 to 1110
    ''' across and 10 to 770 down fits a landscape A4 page.
    ''' </summary>
    Private Sub pd_PrintPage(ByVal sender As Object, ByVal ev As Printing.PrintPageEventArgs)
        Try
            Dim Verbrauch As String
            ' The printout repeats the texts the labels already show, so it reflects whatever
            ' Import_Chart_from_File put there.
            Verbrauch = lblTendenz.Text


            Dim Ueberschrift As String
            Ueberschrift = "Notebookakku Entladediagramm"

            Dim SystemID As String
            SystemID = Me.Text

            Dim NennKapValue As String
            Dim NennEnergieValue As String

            NennKapValue = clsMessFile.NennKapazität & " (100%)"
            NennEnergieValue = clsMessFile.NennEnergie & " (100%)"

            Dim istKapWert As String
            Dim istEnergieWert As String
            Dim LfzWert As String
            Dim NennSpannungWert As String
            Dim cutSpannungWert As String

            istKapWert = lblIstMAh.Text
            istEnergieWert = lblIstWh.Text
            LfzWert = lblLaufzeit.Text
            NennSpannungWert = clsMessFile.NennSpannung

            cutSpannungWert = ""


            Dim Bemerkungstext As String = "batterie-service.example" & vbCrLf &
                                           "Musterstraße 1" & vbCrLf &
                                           "D-12345 Musterstadt"

            Dim NormalFont As Font = New Font("Arial", 10)
            Dim Bold As Font = New Font("Arial", 10, FontStyle.Bold)
            Dim TabellenFont As Font = New Font("Arial", 8)
            Dim Kopf As Font = New Font("Arial", 9, FontStyle.Bold)
            Dim Info As Font = New Font("Arial", 8, FontStyle.Bold)

            ev.Graphics.DrawString(Ueberschrift, Bold, Brushes.Black, 160, 20)

            Dim rec As Rectangle = New Rectangle(20, 150, Chart1.Size.Width, Chart1.Size.Height)

            ' The on-screen chart size is replaced by a fixed 1090 by 620. Starting at 20, 150,
            ' the chart fills exactly the frame below the header, reaching 1110 and 770.
            rec.Width = 1090
            rec.Height = 620

            Chart1.Printing.PrintPaint(ev.Graphics, rec)

            '##########################################
            'Rahmen zeichnen
            '######### Äußere Kontur Oben/Longe/Unten/Rechts
            DrawLinePoint_Hor(ev, Color.Black, 2, 10, 1110, 20)
            DrawLinePoint_Hor(ev, Color.Black, 2, 770, 1110, 20)
            ' DrawLinePoint_Vert takes the end y, then the start y, then x. So this draws the left
            ' border at x 20 from y 770 up to 10.
            DrawLinePoint_Vert(ev, Color.Black, 2, 10, 770, 20)
            DrawLinePoint_Vert(ev, Color.Black, 2, 10, 770, 1110)

            'HorLinie bis 'Sehden'
            DrawLinePoint_Hor(ev, Color.Black, 1, 150, 1110, 20)
            ' The vertical line at x 150 marks off the left column that holds the rating text.
            DrawLinePoint_Vert(ev, Color.Black, 1, 10, 150, 150)


            '######################
            'Verbrauchsquali töfteln


            'Verbauchs-ÜberschriftArea
            Dim Verbrauchrect As Rectangle = New Rectangle(5, 100, 150, 150)


            Dim sizeL As SizeF = ev.Graphics.MeasureString(Verbrauch, Bold)
            Verbrauchrect.Height = sizeL.Height
            Dim LineFormat As New StringFormat()
            LineFormat.Alignment = StringAlignment.Center
            ev.Graphics.DrawString(Verbrauch, Bold, Brushes.Black, Verbrauchrect, LineFormat)

            'Verbrauchsquali
            Verbrauchrect = New Rectangle(5, 125, 150, 150)


            sizeL = ev.Graphics.MeasureString(Verbrauch, Bold)
            Verbrauchrect.Height = sizeL.Height
            LineFormat = New StringFormat()
            LineFormat.Alignment = StringAlignment.Center

            'HorLinie bis Anschrift
            DrawLinePoint_Hor(ev, Color.Black, 1, 45, 1110, 150)

            'HorLinieChartFreischaltung
            DrawLinePoint_Vert(ev, Color.Black, 1, 10, 45, 970)

            '###########################
            'System-ID im Quadrant 4
            ev.Graphics.DrawString(SystemID, NormalFont, Brushes.Black, 1000, 20)

            '##########################
            'Infoteil Zeichnen
            DrawLinePoint_Hor(ev, Color.Black, 1, 66, 900, 150)
            DrawLinePoint_Hor(ev, Color.Black, 1, 87, 900, 150)
            DrawLinePoint_Hor(ev, Color.Black, 1, 107, 900, 150)
            DrawLinePoint_Hor(ev, Color.Black, 1, 127, 900, 150)

            ev.Graphics.DrawString("Akku-Energie:", TabellenFont, Brushes.Black, 155, 70)
            ev.Graphics.DrawString("Akku-Kapazität:", TabellenFont, Brushes.Black, 155, 91)

            'NennValue
            DrawLinePoint_Vert(ev, Color.Black, 1, 150, 45, 260)
            ev.Graphics.DrawString("Nenn-Werte", Info, Brushes.Black, 265, 49)
            ev.Graphics.DrawString(NennEnergieValue, TabellenFont, Brushes.Black, 265, 70)
            ev.Graphics.DrawString(NennKapValue, TabellenFont, Brushes.Black, 265, 91)

            DrawLinePoint_Vert(ev, Color.Black, 1, 150, 45, 370)
            ev.Graphics.DrawString("Mess-Werte", Info, Brushes.Black, 375, 49)
            ev.Graphics.DrawString(istEnergieWert, TabellenFont, Brushes.Black, 375, 70)
            ev.Graphics.DrawString(istKapWert, TabellenFont, Brushes.Black, 375, 91)

            'Mittlere Spannung
            DrawLinePoint_Vert(ev, Color.Black, 1, 107, 45, 490)
            ev.Graphics.DrawString("Entladezeit:", TabellenFont, Brushes.Black, 495, 49)
            ev.Graphics.DrawString("Spannung ø:", TabellenFont, Brushes.Black, 495, 70)
            ev.Graphics.DrawString("Ri-Messung:", TabellenFont, Brushes.Black, 495, 91)
            ev.Graphics.DrawString(LfzWert, TabellenFont, Brushes.Black, 570, 49)

            'Systemwerte
            DrawLinePoint_Vert(ev, Color.Black, 1, 150, 45, 660)
            ev.Graphics.DrawString("Protokoll-ID:", TabellenFont, Brushes.Black, 665, 49)
            ev.Graphics.DrawString("System:", TabellenFont, Brushes.Black, 665, 70)
            ev.Graphics.DrawString("Ri-Strom:", TabellenFont, Brushes.Black, 665, 91)


            'Spannung
            ev.Graphics.DrawString("Nenn-Spannung:", TabellenFont, Brushes.Black, 155, 110)
            ev.Graphics.DrawString("Abschaltspannung:", TabellenFont, Brushes.Black, 155, 132)
            ev.Graphics.DrawString(NennSpannungWert, TabellenFont, Brushes.Black, 265, 110)
            'Wert erstma auslassen
            ev.Graphics.DrawString(cutSpannungWert, TabellenFont, Brushes.Black, 265, 132)

            'Besitzer Vewaltung
            DrawLinePoint_Vert(ev, Color.Black, 1, 150, 45, 900)
            ev.Graphics.DrawString(Bemerkungstext, Kopf, Brushes.Black, 915, 53)

            ' The fonts are disposed only on the success path, after all drawing.
            NormalFont.Dispose()
            Bold.Dispose()
            TabellenFont.Dispose()
            Kopf.Dispose()
            Info.Dispose()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Draws from (Position_Von_Links, Position_Von_Oben) to (Länge, Position_Von_Oben), so Länge
    ''' is the end x, not a length. For example, start 150 and Länge 1110 span 960 units. The pen is
    ''' disposed after each line.
    ''' </summary>
    Private Sub DrawLinePoint_Hor(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal Farbe As System.Drawing.Color, ByVal LineSize As Short, ByVal Position_Von_Oben As Integer, ByVal Länge As Integer, ByVal Position_Von_Links As Integer)

        Dim p1 As New Pen(Farbe, LineSize)
        Dim point1 As New Point(Position_Von_Links, Position_Von_Oben)
        Dim point2 As New Point(Länge, Position_Von_Oben)
        e.Graphics.DrawLine(p1, point1, point2)
        p1.Dispose()

    End Sub

    ''' <summary>
    ''' Höhe is the end y, not a height, and the line runs vertically at Position_Von_Links.
    ''' </summary>
    Private Sub DrawLinePoint_Vert(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal Farbe As System.Drawing.Color, ByVal LineSize As Short, ByVal Höhe As Integer, ByVal Position_Von_Oben As Integer, ByVal Position_Von_Links As Integer)

        Dim p1 As New Pen(Farbe, LineSize)
        Dim point1 As New Point(Position_Von_Links, Position_Von_Oben)
        Dim point2 As New Point(Position_Von_Links, Höhe)
        e.Graphics.DrawLine(p1, point1, point2)
        p1.Dispose()

    End Sub


    Private Sub HilfeToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HilfeToolStripButton.Click

        ' Process.Start hands the web address to the shell, which opens it in the default browser.
        System.Diagnostics.Process.Start("http://www.batterie-hilfe.example/downloads.aspx?id=24")

    End Sub
End Class
