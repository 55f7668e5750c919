' Stand-in for the host program, which is not to be had here. It holds only the members that
' Form1 calls, and Main does the host's part: fill allData, load ExtHistory.dll and show Form1.
Imports System.Globalization
Imports System.IO
Imports System.Reflection
Imports System.Text

Namespace oziTarget

    ''' <summary>
    ''' A click on a map object, as the map program reports it.
    ''' </summary>
    Public Delegate Sub ObjectClickCallback(ByRef oType As String, ByVal lat As Double, ByVal lon As Double, ByRef utmZone As String, ByVal easting As Double, ByVal northing As Double, ByRef sName As String)
    ''' <summary>
    ''' A single click on the map, as the map program reports it.
    ''' </summary>
    Public Delegate Sub MapClickCallback(ByVal oType As String, ByVal x As Integer, ByVal y As Integer, ByVal lat As Double, ByVal lon As Double, ByRef utmZone As String, ByVal easting As Double, ByVal northing As Double)

    Public Structure LatLon
        Public lat As Double
        Public lon As Double
    End Structure

    Public Module Host
        ' Folder of the files the extensions write, ending in a directory separator.
        Public appData As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "oziTarget") & Path.DirectorySeparatorChar
        ' The recorded track: time, altitude (m), direction, speed, latitude, longitude.
        Public allData As DataTable = NewTrackTable()
        ' The open extension windows.
        Public hsh As New Dictionary(Of String, String)
        Public winW As Integer = Screen.PrimaryScreen.Bounds.Width
        Public winH As Integer = Screen.PrimaryScreen.Bounds.Height
        ' The map program was found. The stand-in map is always there.
        Public OEfound As Boolean = True
        ' The host's altitude-colour range, feet.
        Public _ArrowAMax As Integer = 10000
        Public _ArrowAMin As Integer = 0
        ' Live Tracking / Pro Pack subscription. The stand-in answers unpaid.
        Public ext2 As Boolean = False
        Public plotStr As String
        Public llNew As LatLon

        Public MOCCallBackPtr As ObjectClickCallback
        Public MSCCallBackPtr As MapClickCallback
        Public MOCDataLock As New Object
        Public MSCDataLock As New Object
        Public LastOType3, LastUTMZone3, LastsName3 As String
        Public LastLat3, LastLon3, LastEasting3, LastNorthing3 As Double
        Public LastX, LastY As Integer

        Private Function NewTrackTable() As DataTable
            Dim dt As New DataTable("allData")
            dt.Columns.Add("Time", GetType(DateTime))
            For Each name As String In {"Alt", "Dir", "Speed", "Lat", "Lon"}
                dt.Columns.Add(name, GetType(Double))
            Next
            Return dt
        End Function

        ''' <summary>
        ''' A saved window location to the location to use. The stand-in has one screen, whose
        ''' origin is 0,0, so the saved location is used as it is.
        ''' </summary>
        Public Function reposition(ByVal saved As Point) As Point
            Return saved
        End Function

        ''' <summary>
        ''' Starts plotStr with a track file header; writePlotHistory appends the points.
        ''' </summary>
        Public Sub PrepPlot(ByVal name As String, ByVal width As Integer, ByVal colour As Integer)
            Dim sb As New StringBuilder
            sb.AppendLine("OziExplorer Track Point File Version 2.1")
            sb.AppendLine("WGS 84")
            sb.AppendLine("Altitude is in Feet")
            sb.AppendLine("Reserved 3")
            sb.AppendLine("0," & width & "," & colour & "," & name & ",0,0,2," & colour)
            sb.AppendLine("0")
            plotStr = sb.ToString
        End Sub

        ''' <summary>
        ''' A Color.ToArgb value to the map's colour value: red in the low byte, blue in the third.
        ''' </summary>
        Public Function ColourToRGB(ByVal argb As Integer) As Integer
            Dim c As Color = Color.FromArgb(argb)
            Return c.R + c.G * 256 + c.B * 65536
        End Function

        Public Function m2f(ByVal metres As Double) As Double
            Return metres / 0.3048
        End Function

        Public Function f2m(ByVal feet As Double) As Double
            Return feet * 0.3048
        End Function

        ''' <summary>
        ''' The colour of band i of bands: blue for the lowest band through green to red for the highest.
        ''' </summary>
        Public Sub colourShade(ByVal bands As Integer, ByVal i As Integer, ByRef colour As Color)
            Dim t As Double = 0
            If bands > 1 Then t = (i - 1) / (bands - 1)
            colour = Color.FromArgb(CInt(255 * t), CInt(255 * (1 - Math.Abs(2 * t - 1))), CInt(255 * (1 - t)))
        End Sub

        ''' <summary>
        ''' Map datum to WGS 84. The stand-in map is in WGS 84, so the point is kept.
        ''' </summary>
        Public Sub WGS(ByVal lat As Double, ByVal lon As Double)
            llNew.lat = lat
            llNew.lon = lon
        End Sub

        ''' <summary>
        ''' The host's part: reads the track file named first, then loads and shows Form1.
        ''' </summary>
        Public Sub Main(ByVal args As String())
            Directory.CreateDirectory(appData)
            If args.Length > 0 Then
                For Each line As String In File.ReadAllLines(args(0))
                    If line.Trim = "" Then Continue For
                    Dim f As String() = line.Split(","c)
                    Dim row As DataRow = allData.NewRow
                    row(0) = DateTime.Parse(f(0), CultureInfo.InvariantCulture)
                    For i As Integer = 1 To 5
                        row(i) = Double.Parse(f(i), CultureInfo.InvariantCulture)
                    Next
                    allData.Rows.Add(row)
                Next
            End If
            Dim dir As String = Path.GetDirectoryName(Assembly.GetExecutingAssembly.Location)
            Dim ext As Assembly = Assembly.LoadFrom(Path.Combine(dir, "ExtHistory.dll"))
            Application.Run(CType(Activator.CreateInstance(ext.GetType("Ext_History.Form1", True)), Form))
        End Sub

    End Module

End Namespace
