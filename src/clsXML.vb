''' <summary>
''' One saved discharge measurement (.ALxml), read and written with XmlSerializer. Each series holds
''' one value a second as ';'-terminated text.
''' </summary>
Public Class clsXML
    Public Datum As String
    Public StartProzent As Integer
    Public Sekunden As Long
    ''' <summary>Measured capacity in mAh.</summary>
    Public GesKap As Double
    ''' <summary>Measured energy in mWh.</summary>
    Public GesEnrg As Double
    ''' <summary>Rated capacity in mAh.</summary>
    Public NennKapazität As Integer
    ''' <summary>Rated energy in Wh.</summary>
    Public NennEnergie As Double
    ''' <summary>Rated voltage in V.</summary>
    Public NennSpannung As Double
    ''' <summary>Voltage in V.</summary>
    Public sSerie1 As String
    ''' <summary>Current in A.</summary>
    Public sSerie2 As String
    ''' <summary>Remaining capacity in percent.</summary>
    Public sSerieCapacity As String
    ''' <summary>CPU load in percent.</summary>
    Public sSerieCPU As String
End Class
