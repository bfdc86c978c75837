''' <summary>
''' Opens measurements as Sub Main does (path in Tag, form shown) and reads what the form shows.
''' </summary>
Public Class frmShowMessungTests

    Private Shared Function Öffne(ByVal Pfad As String) As frmShowMessung
        ' The sample's series are written with '.' as the decimal separator.
        Globalization.CultureInfo.CurrentCulture = Globalization.CultureInfo.InvariantCulture
        Dim frm As New frmShowMessung
        frm.Tag = Pfad
        frm.Show()
        Return frm
    End Function

    ''' <summary>
    ''' A temporary copy of the sample with one element changed.
    ''' </summary>
    Private Shared Function Abgewandelt(ByVal Element As String, ByVal Wert As String) As String
        Dim xml = XDocument.Load("Messung.ALxml")
        xml.Root.Element(Element).Value = Wert
        Dim Pfad = IO.Path.GetTempFileName()
        xml.Save(Pfad)
        Return Pfad
    End Function

    Private Shared Function Feld(ByVal frm As Form, ByVal Name As String) As String
        Return frm.Controls.Find(Name, True)(0).Text
    End Function

    <Fact>
    Public Sub Start_zeigt_Werte_und_Diagramm_der_Messung()
        Using frm = Öffne("Messung.ALxml")
            Assert.Equal("15.12.2026 10:00", frm.Text)
            Assert.Equal("Messung.ALxml", Feld(frm, "lblPfad"))
            Assert.Equal("5000 mAh", Feld(frm, "lblNennC"))
            Assert.Equal("50 Wh", Feld(frm, "lblNennWh"))
            Assert.Equal("4400 mAh (88%)", Feld(frm, "lblIstMAh"))
            Assert.Equal("45.0 Wh (90%)", Feld(frm, "lblIstWh"))
            Assert.Equal("150 min", Feld(frm, "lblLaufzeit"))
            Assert.Equal("100%", Feld(frm, "lblStartStand"))
            Assert.Equal("Sehr Gut", Feld(frm, "lblTendenz"))

            Dim Diagramm = CType(frm.Controls.Find("Chart1", True)(0), Chart)
            For Each Name In {"Volt", "Strom", "NennC", "CPU"}
                Assert.Equal(60, Diagramm.Series(Name).Points.Count)
            Next
            Assert.Equal(12.4, Diagramm.Series("Volt").Points(0).Y)
            Assert.Equal(12, Diagramm.Series("NennC").Points(59).Y)

            ' pd_PrintPage prints the rated values that the file holds.
            Dim Datei = CType(GetType(frmShowMessung).GetField("clsMessFile", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(frm), clsXML)
            Assert.Equal(5000, Datei.NennKapazität)
            Assert.Equal(50.0, Datei.NennEnergie)
            Assert.Equal(11.1, Datei.NennSpannung)
        End Using
    End Sub

    <Theory>
    <InlineData(45000, "Sehr Gut")>
    <InlineData(35000, "Gut")>
    <InlineData(55500, "Schlecht")>
    Public Sub Bewertung_folgt_dem_Energieanteil(ByVal GesEnrg As Double, ByVal Bewertung As String)
        ' 90 %, 70 % and 111 % of the sample's rated 50 Wh.
        Dim Pfad = Abgewandelt("GesEnrg", GesEnrg.ToString(Globalization.CultureInfo.InvariantCulture))
        Try
            Using frm = Öffne(Pfad)
                Assert.Equal(Bewertung, Feld(frm, "lblTendenz"))
            End Using
        Finally
            IO.File.Delete(Pfad)
        End Try
    End Sub

    <Fact>
    Public Sub Fehler_beim_Laden_wird_gemeldet_und_gibt_die_Datei_frei()
        Dim Pfad = Abgewandelt("NennKapazität", "0")
        ' Closes the form's message box, which would otherwise wait for a click.
        Dim Meldungen As Integer = 0
        Dim Uhr As New Timer With {.Interval = 200}
        AddHandler Uhr.Tick, Sub()
                                 For Each Meldung In Application.OpenForms.Cast(Of Form)().Where(Function(f) TypeOf f IsNot frmShowMessung).ToList()
                                     Meldungen += 1
                                     Meldung.Close()
                                 Next
                             End Sub
        Uhr.Start()
        Try
            Using frm = Öffne(Pfad)
                Assert.Equal(1, Meldungen)
                ' The file may be written again while the window stays open.
                IO.File.WriteAllText(Pfad, "")
            End Using
        Finally
            Uhr.Dispose()
            IO.File.Delete(Pfad)
        End Try
    End Sub
End Class
