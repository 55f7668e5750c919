' Loads timestamped position records from allData into a grid and plots them on the map
' application through the ozi* calls. It can draw one track, a set of altitude-coloured band
' tracks with a wider black outline, or a track thinned to a time interval. Find turns on map and
' object click callbacks; the clicked position leads findClosest to the nearest row, which is
' marked by a red pin written to the FN point file, and the navigation buttons move that pin along
' the rows. Each drawing action calls update_Data first, because it binds the grid and sets
' dgvcount, which every row loop uses as its inclusive upper bound. PrepPlot is called before
' writePlotHistory appends rows to the shared plotStr, which is then written to tempTask.plt and
' loaded as track trkno.
Imports System.ComponentModel
Imports System.Globalization
Imports System.IO
Imports System.Reflection
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Threading
Imports oziTarget

Public Class Form1
    ''' <summary>
    ''' Index of the last grid row (RowCount - 1), not a count; the row loops run 0 To dgvcount
    ''' inclusive.
    ''' </summary>
    Dim dgvcount As Integer
    Dim sel_lat As Double                        'lat and lon of moving target
    Dim sel_lon As Double                        'lat and lon of moving target
    ''' <summary>
    ''' Grid row of the current pin; findClosest sets it and Navigate_Click moves it.
    ''' </summary>
    Dim sel_row As Integer
    Dim Lplotstr As String
    Dim Line1, Line2 As String
    ''' <summary>
    ''' Point file rewritten for every pin and again on closing, and always loaded into point set 3,
    ''' so each write replaces the previous pin.
    ''' </summary>
    Dim FN As String = appData & "HistoryPick.plt"
    ''' <summary>
    ''' Base track number. The single or outline track uses trkno itself, and colour bands use
    ''' trkno+1 to trkno+colours.
    ''' </summary>
    Dim trkno As Integer = 800

    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' PLT lines are built by string concatenation of Doubles, so a fixed English culture keeps
        ' "." as the decimal separator in altitudes and dates.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("En", True)

        ' Each axis is checked on its own: a saved X or Y outside the screen is centred on that
        ' axis only. Example: winW 1920, width 400, saved X 2000 gives X 760.
        Me.Location = New Point(reposition(My.Settings.location))
        If Me.Location.X < 0 Or Me.Location.X > winW - Me.Width Then
            Me.Location = New Point((CInt(winW / 2 - Me.Width / 2)), Me.Location.Y)
        End If
        If Me.Location.Y < 0 Or Me.Location.Y > winH - Me.Height Then
            Me.Location = New Point(Me.Location.X, CInt(winH / 2 - Me.Height / 2))
        End If
        Me.TopMost = True

        ' The "History" key in hsh marks this window as open, and FormClosing removes it.
        If Not hsh.ContainsKey("History") Then hsh.Add("History", "Open")

        trackWidthDisplay.Text = My.Settings.trkWidth

        If ext2 Then
            FindBtn.Enabled = True
            settingsButton.Enabled = True
            Me.Text = "History"
        Else
            FindBtn.Enabled = False
            settingsButton.Enabled = False
            warninglbl.Visible = True
            warninglbl.Text = "Live Tracking / Pro Pack subscription required"
        End If

        Me.VersionLBL.Text = "Version " & System.Reflection.Assembly.GetExecutingAssembly.GetName.Version.ToString()

        ' check the version of the host oziTarget application
        Dim ApplicationVersion1 As Version
        Dim versionValue As Version
        ' The entry assembly is the host application; if it is older than the required version,
        ' Find and the layout panel are disabled.
        ApplicationVersion1 = System.Reflection.Assembly.GetEntryAssembly.GetName.Version
        versionValue = New Version("1.5.1.16")
        Dim verResult As Integer = ApplicationVersion1.CompareTo(versionValue)

        If verResult > 0 Then
            Debug.WriteLine("ozitarget is greater - so ok")
        ElseIf verResult < 0 Then
            Debug.WriteLine("Ozitarget too old")
            FindBtn.Enabled = False
            TableLayoutPanel2.Select()
            TableLayoutPanel2.Enabled = False
            warninglbl.Visible = True
            warninglbl.Text = "oziTarget v1.5.1.16 or greater is required"
        Else
            Debug.WriteLine("versions are equal")
        End If

    End Sub

#Region " DataGridView "

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        update_Data()
    End Sub

    ''' <summary>
    ''' Rewrites FN with the point file header and style line but no point rows, so loading it into
    ''' set 3 clears the pin.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        hsh.Remove("History")
        My.Settings.Save()
        ' called to remove selection pin if applicable before finishing
        Dim sb As New StringBuilder
        sb.Append("OziExplorer Point File Version 1.0")
        sb.AppendLine()
        sb.Append("WGS 84")
        sb.AppendLine()
        sb.Append("Reserved 1")
        sb.AppendLine()
        sb.Append("Reserved 2")
        sb.AppendLine()
        sb.Append("255,255,8,8,2,0,History")

        Using sw As New StreamWriter(FN, False)
            sw.Write(sb)
        End Using

        oziLoadPTfile(3, FN)

    End Sub

    ''' <summary>
    ''' Labels 5 and 6 are read before Sort, so they show the first and last rows in source order.
    ''' Any exception, such as a missing row, shows the no-data message, and the point count label
    ''' is still set afterwards.
    ''' </summary>
    Private Sub update_Data()
        If Not OEfound Then Exit Sub
        Try
            DGV1.DataSource = allData
            DGV1.Refresh()
            dgvcount = DGV1.RowCount - 1
            Label4.Text = dgvcount
            Label5.Text = DGV1.Rows(0).Cells(0).Value.ToString
            Label6.Text = DGV1.Rows(dgvcount).Cells(0).Value.ToString
            DGV1.Sort(DGV1.Columns(0), ComponentModel.ListSortDirection.Ascending)
            DGV1.Columns(0).DefaultCellStyle.Format = "HH:mm:ss"

            ' dgvcount below 2 means at most two rows; the early exit also skips updating the
            ' point count label.
            If dgvcount < 2 Then
                MessageBox.Show("Less than 2 records", "WARNING", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

        Catch ex As System.Exception
            MessageBox.Show("Sorry, No flightwinds data availble", "WARNING", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

        PointcontLBL.Text = "Points:" & dgvcount

    End Sub

    ''' <summary>
    ''' Draws one track in the TRC colour, built in plotStr, written to tempTask.plt, loaded as
    ''' track trkno, and then deleted.
    ''' </summary>
    Private Sub DrawTrack(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not OEfound Then Exit Sub
        update_Data()
        If dgvcount < 1 Then Exit Sub

        PrepPlot("History", My.Settings.trkWidth, ColourToRGB(TRC.BackColor.ToArgb))

        Dim rowdate As New DateTime
        Dim oldsecs As New DateTime

        For i As Integer = 0 To dgvcount
            rowdate = DGV1.Rows(i).Cells(0).Value
            ' Ticks \ TicksPerSecond truncates the time to whole seconds, so a row is dropped only
            ' when it falls in the same second as the row just before it.
            If rowdate.Ticks \ TimeSpan.TicksPerSecond = oldsecs.Ticks \ TimeSpan.TicksPerSecond Then
                oldsecs = rowdate
                Continue For
            End If

            writePlotHistory(DGV1.Rows(i).Cells(4).Value, DGV1.Rows(i).Cells(5).Value, 0, DGV1.Rows(i).Cells(1).Value, rowdate)

            oldsecs = rowdate
        Next

        ' The file is opened for append, but it is deleted after each load, so it normally starts
        ' empty.
        Using sw As New IO.StreamWriter(appData & "tempTask.plt", True)
            sw.WriteLine(plotStr)
        End Using

        oziLoadTrackFile(trkno, appData & "tempTask.plt")

        IO.File.Delete(appData & "tempTask.plt")

    End Sub

    ''' <summary>
    ''' Scans every row for the lowest and highest altitude and writes them, converted by m2f, into
    ''' minAlt and maxAlt, each raised to its control's Minimum.
    ''' </summary>
    Private Sub setrange()
        If dgvcount < 1 Then Exit Sub
        Dim lowAlt As Integer = 50000
        Dim highAlt As Integer = 0
        Dim currentAlt As Integer
        For j As Integer = 0 To dgvcount
            currentAlt = DGV1.Rows(j).Cells(1).Value
            If currentAlt < lowAlt Then lowAlt = currentAlt
            If currentAlt > highAlt Then highAlt = currentAlt
            minAlt.Value = Math.Max(m2f(lowAlt), minAlt.Minimum)
            maxAlt.Value = Math.Max(m2f(highAlt), maxAlt.Minimum)
        Next
    End Sub

    ''' <summary>
    ''' Splits the track by altitude into bandCount files, History_(trkno+band).plt, each with its
    ''' own shade. All points also go into a wider black outline track at trkno.
    ''' </summary>
    Private Sub DrawTrackColour(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click
        If Not OEfound Then Exit Sub
        update_Data()
        If dgvcount < 1 Then Exit Sub

        ProgressBar1.Visible = True

        Dim lowAlt As Integer = 50000
        Dim highAlt As Integer = 0
        Dim currentAlt As Integer
        Dim incrcolour As Integer                       ' rgb incremental colour
        Dim colorShade As Color
        ' Autoscale takes the range in metres from the data; otherwise the saved range is
        ' converted from feet with f2m.
        If My.Settings.autoscale Then
            For j As Integer = 0 To dgvcount
                currentAlt = DGV1.Rows(j).Cells(1).Value
                If currentAlt < lowAlt Then lowAlt = currentAlt
                If currentAlt > highAlt Then highAlt = currentAlt
                ' Each assignment fires the ValueChanged handlers below, which keep maxAlt at
                ' least 50 above minAlt. NumericUpDown throws if a value falls outside its
                ' Minimum/Maximum, so a ground or sub-zero value below Minimum is raised to it.
                minAlt.Value = Math.Max(m2f(lowAlt), minAlt.Minimum)
                maxAlt.Value = Math.Max(m2f(highAlt), maxAlt.Minimum)
            Next
        Else
            lowAlt = f2m(My.Settings.minalt)
            highAlt = f2m(My.Settings.maxalt)
        End If
        ' Rows all at one altitude leave no range to divide by; one metre more puts them in band 1.
        If highAlt = lowAlt Then highAlt = lowAlt + 1

        Me.Refresh()
        Dim trackName As String = Nothing
        Dim bandCount As Integer = My.Settings.colours

        ' Opening each band file with append False truncates it and starts it with the header
        ' plotStr that PrepPlot built for that band's name, width and shade.
        For i As Integer = 1 To bandCount
            colourShade(bandCount, i, colorShade)
            incrcolour = ColourToRGB(colorShade.ToArgb)
            trackName = appData & "History_" & i + trkno & ".plt"
            PrepPlot("History_" & i + trkno, My.Settings.trkWidth, incrcolour)

            Using sw As New IO.StreamWriter(trackName, False)

                sw.WriteLine(plotStr)

            End Using
        Next
        ' A fresh plotStr for the outline: width plus 4 in black. The writePlotHistory calls in
        ' the loop below append every kept point to it.
        PrepPlot("History", My.Settings.trkWidth + 4, ColourToRGB(Color.Black.ToArgb))
        Dim rowdate As New DateTime
        Dim oldsecs As New DateTime
        Dim st_lat As String = Nothing
        Dim st_lon As String = Nothing
        Dim brk As Integer = 1
        Dim tColour As Integer = 0


        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = dgvcount
        ProgressBar1.Value = 0
        Dim tinc As Integer

        ' The bar is repainted every 10, 100 or 1000 rows depending on how many rows there are,
        ' which keeps painting cheap on large sets.
        If dgvcount < 1000 Then
            tinc = 10
        ElseIf dgvcount < 10000 Then
            tinc = 100
        Else
            tinc = 1000
        End If

        For i As Integer = 0 To dgvcount
            ProgressBar1.Increment(1)
            If ProgressBar1.Value Mod tinc = 0 Then
                ProgressBar1.Refresh()
            End If
            rowdate = DGV1.Rows(i).Cells(0).Value
            currentAlt = DGV1.Rows(i).Cells(1).Value

            ' CDec with the invariant culture gives "." decimal coordinates in the PLT text.
            st_lat = CDec(DGV1.Rows(i).Cells(4).Value).ToString(CultureInfo.InvariantCulture)
            st_lon = CDec(DGV1.Rows(i).Cells(5).Value).ToString(CultureInfo.InvariantCulture)

            Dim bdate As Double = rowdate.ToOADate

            If tColour = 0 Then brk = 1

            ' Consecutive rows in the same second are dropped. The whole time is compared to the
            ' second, so rows whole minutes apart and a first row at second 0 are kept.
            If rowdate.Ticks \ TimeSpan.TicksPerSecond = oldsecs.Ticks \ TimeSpan.TicksPerSecond Then
                oldsecs = rowdate
                Continue For
            End If

            ' Band index from 1 to bandCount. Example: lowAlt 0, highAlt 1000, bandCount 5,
            ' currentAlt 350 gives 0.35 * 5 = 1.75, which rounds up to band 2.
            Dim bh As Integer = Math.Ceiling((((currentAlt - lowAlt) / (highAlt - lowAlt)) * bandCount))
            ' A point at or below lowAlt gives 0 or less. Band files start at 1, so it joins the
            ' lowest band.
            If bh < 1 Then bh = 1
            ' In manual scale a point above highAlt would exceed bandCount, so it is held in the
            ' top band.
            If bh > bandCount Then bh = bandCount

            If bh = tColour Then
                brk = 0
            Else
                brk = 1
            End If

            ' When the band changes, the point is first appended with break 0 to the previous
            ' band's file, so that segment reaches this point with no gap. Example with trkno 800,
            ' moving from band 2 to 3: it is written to History_802 with break 0 and to
            ' History_803 with break 1. On the first kept row tColour is 0, so this goes to
            ' History_800, which is never loaded as a band.
            If brk = 1 Then
                Line1 = st_lat & "," & st_lon & ",0," _
                & m2f(currentAlt) & ",0," & bdate
                trackName = appData & "History_" & tColour + trkno & ".plt"

                Using sw As New IO.StreamWriter(trackName, True)
                    sw.WriteLine(Line1)
                End Using
            End If

            ' Here brk is the PLT break field. It is 1 when this point starts a new segment in
            ' the new band's file, and 0 when it continues the current one.
            Line1 = st_lat & "," & st_lon & "," & brk _
                & "," & m2f(currentAlt) & ",0," & bdate

            ' Every kept point also feeds the outline track with break 0.
            writePlotHistory(st_lat, st_lon, 0, currentAlt, rowdate)

            trackName = appData & "History_" & bh + trkno & ".plt"

            Using sw As New IO.StreamWriter(trackName, True)
                sw.WriteLine(Line1)
            End Using

            ' tColour holds the band of the last kept row, which the next row compares against.
            tColour = bh
            oldsecs = rowdate

        Next

        ' The outline plotStr is loaded as track trkno, and the band files are loaded after it.
        Using sw As New IO.StreamWriter(appData & "tempTask.plt", True)
            sw.WriteLine(plotStr)
        End Using

        oziLoadTrackFile(trkno, appData & "tempTask.plt")

        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = bandCount
        ProgressBar1.Value = 0

        ' Only bands 1..bandCount are loaded; the file at trkno itself is not used as a band.
        For j As Integer = trkno + 1 To trkno + bandCount
            oziLoadTrackFile(j, appData & "History_" & j & ".plt")
            ProgressBar1.Increment(1)
            ProgressBar1.Refresh()
        Next

        IO.File.Delete(appData & "tempTask.plt")
        ProgressBar1.Visible = False

    End Sub

    ''' <summary>
    ''' Instead of writing a file, adds each kept row straight to track 799 with
    ''' oziCreateTrackPoint, then shows that track and refreshes the map.
    ''' </summary>
    Private Sub DrawTrack2(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Not OEfound Then Exit Sub
        update_Data()
        If dgvcount < 1 Then Exit Sub

        PrepPlot("History", My.Settings.trkWidth, ColourToRGB(TRC.BackColor.ToArgb))

        Dim rowdate As New DateTime
        Dim oldsecs As New DateTime

        For i As Integer = 0 To dgvcount
            rowdate = DGV1.Rows(i).Cells(0).Value
            If rowdate.Ticks \ TimeSpan.TicksPerSecond = oldsecs.Ticks \ TimeSpan.TicksPerSecond Then
                oldsecs = rowdate
                Continue For
            End If

            oziCreateTrackPoint(799, 1, DGV1.Rows(i).Cells(4).Value, DGV1.Rows(i).Cells(5).Value, DGV1.Rows(i).Cells(1).Value, -777)
            oldsecs = rowdate
        Next

        oziShowTrack(799)

        oziRefreshMap()

    End Sub

    ''' <summary>
    ''' Appends one PLT row to plotStr: lat, lon, break flag, altitude converted by m2f, 0, then the
    ''' OLE Automation date, whose fraction is the time of day (06:00 adds .25). Latitude and
    ''' longitude go through Decimal for invariant text, while the altitude and date use the current
    ''' culture, which is set to English at load.
    ''' </summary>
    Public Sub writePlotHistory(ByVal lat As Double, ByVal lon As Double, ByVal brk As Integer, ByVal alt As Double, ByVal trdate As Date)

        Dim st_lat As String = New Decimal(lat).ToString(CultureInfo.InvariantCulture)
        Dim st_lon As String = New Decimal(lon).ToString(CultureInfo.InvariantCulture)

        Dim bdate As Double = trdate.ToOADate

        plotStr = plotStr & st_lat & "," & st_lon & "," & brk & "," _
                & m2f(alt) & ",0," & bdate & Environment.NewLine

    End Sub

    ''' <summary>
    ''' Loops over the rows without changing them, then sets dgvcount to Rows.Count, one more than
    ''' the last index that update_Data leaves.
    ''' </summary>
    Private Sub Filter_Track()
        Dim nd As New Date
        Dim od As New Date
        For i As Integer = 0 To dgvcount
            nd = DGV1.Rows(i).Cells(0).Value
            If nd.Second Mod secFilter.Text = 0 Then
                If nd.Ticks \ TimeSpan.TicksPerSecond = od.Ticks \ TimeSpan.TicksPerSecond Then
                    od = nd
                    Continue For
                End If
            End If
            od = nd
        Next
        dgvcount = DGV1.Rows.Count
        PointcontLBL.Text = dgvcount
    End Sub

    ''' <summary>
    ''' Keeps rows whose whole seconds since the first row are a multiple of secFilter. Example:
    ''' secFilter 5 and first row 10:00:00 keep 10:00:05 and drop 10:00:07. CInt rounds, so 4.6 s
    ''' counts as 5.
    ''' </summary>
    Private Sub SimpleButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton.Click
        If Not OEfound Then Exit Sub
        update_Data()
        If dgvcount < 1 Then Exit Sub

        PrepPlot("History Filtered 2", My.Settings.trkWidth, ColourToRGB(TRC.BackColor.ToArgb))

        Dim firsttime As DateTime = DGV1.Rows(0).Cells(0).Value
        Dim nd, od As New Date
        Dim span As System.TimeSpan

        For i As Integer = 0 To dgvcount
            nd = DGV1.Rows(i).Cells(0).Value                            'this record date
            span = nd - firsttime
            If CInt(span.TotalSeconds) Mod secFilter.Text = 0 Then      'modulo time
                If nd.Ticks \ TimeSpan.TicksPerSecond = od.Ticks \ TimeSpan.TicksPerSecond Then
                    od = nd
                    Continue For
                End If
                writePlotHistory(DGV1.Rows(i).Cells(4).Value, DGV1.Rows(i).Cells(5).Value, 0, DGV1.Rows(i).Cells(1).Value, nd)
            End If
            ' od is updated for every row, kept or not, so the same-second check always compares
            ' with the row immediately before.
            od = nd
        Next

        Using sw As New IO.StreamWriter(appData & "tempTask.plt", True)
            sw.WriteLine(plotStr)
        End Using

        oziLoadTrackFile(trkno, appData & "tempTask.plt")
        IO.File.Delete(appData & "tempTask.plt")

    End Sub

#End Region

#Region " Callbacks "

    ''' <summary>
    ''' Turns on both click callbacks. Whichever fires first turns both off, so each Find press
    ''' selects one position.
    ''' </summary>
    Private Sub FindBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindBtn.Click
        If Not OEfound Then Exit Sub
        update_Data()
        If dgvcount < 1 Then Exit Sub

        MOCCallBackPtr = AddressOf HistoryObjClickCallbackDGV
        oziObjectClickON(MOCCallBackPtr)

        MSCCallBackPtr = AddressOf HistoryMapClickCallbackDGV
        oziMapSingleClickON(MSCCallBackPtr)

    End Sub

    ''' <summary>
    ''' Stores the click values under MOCDataLock, converts LastLat3/LastLon3 with WGS into llNew,
    ''' and uses its lat/lon as the search target. Labels 7 and 8 show the raw values, and labels 1
    ''' and 2 show the converted ones.
    ''' </summary>
    Public Sub HistoryObjClickCallbackDGV(ByRef thisOType As String, ByVal thisLat As Double, ByVal thisLon As Double, ByRef thisUTMZone As String, ByVal thiseasting As Double, ByVal thisnorthing As Double, ByRef thissName As String)

        SyncLock MOCDataLock
            LastOType3 = thisOType
            LastUTMZone3 = thisUTMZone
            LastsName3 = thissName
            LastLat3 = thisLat
            LastLon3 = thisLon
            LastEasting3 = thiseasting
            LastNorthing3 = thisnorthing
        End SyncLock


        oziObjectClickOFF()
        oziMapSingleClickOFF()

        WGS(LastLat3, LastLon3)
        sel_lat = llNew.lat
        sel_lon = llNew.lon
        Label7.Text = LastLat3.ToString()
        Label8.Text = LastLon3.ToString()
        Label1.Text = llNew.lat.ToString
        Label2.Text = llNew.lon.ToString

        findClosest()

    End Sub

    ''' <summary>
    ''' Same sequence as the object callback, but also records the pixel X and Y, under MSCDataLock.
    ''' </summary>
    Public Sub HistoryMapClickCallbackDGV(ByVal thisOType As String, ByVal thisX As Integer, ByVal thisY As Integer, ByVal thisLat1 As Double, ByVal thisLon1 As Double, ByRef thisUTMZone As String, ByVal thisEasting As Double, ByVal thisNorthing As Double)

        SyncLock (MSCDataLock)
            LastX = thisX
            LastY = thisY
            LastOType3 = thisOType
            LastUTMZone3 = thisUTMZone
            LastLat3 = thisLat1
            LastLon3 = thisLon1
            LastEasting3 = thisEasting
            LastNorthing3 = thisNorthing
        End SyncLock

        oziObjectClickOFF()
        oziMapSingleClickOFF()
        WGS(LastLat3, LastLon3)
        sel_lat = llNew.lat
        sel_lon = llNew.lon
        Label7.Text = LastLat3.ToString()
        Label8.Text = LastLon3.ToString()
        Label1.Text = llNew.lat.ToString
        Label2.Text = llNew.lon.ToString

        findClosest()
    End Sub

#End Region

    ''' <summary>
    ''' Distance is straight Euclidean in degrees over rows 0 to dgvcount. The strict &lt; keeps the
    ''' first of equal rows, and any row closer than the 100000 start wins. If there are no rows,
    ''' minloc stays Nothing and CInt gives row 0.
    ''' </summary>
    Private Sub findClosest()
        If Not OEfound Then Exit Sub
        Dim difList As New List(Of Double)
        For i As Integer = 0 To dgvcount
            Dim dif As Double = Math.Sqrt((sel_lat - DGV1.Rows(i).Cells(4).Value) ^ 2 + (sel_lon - DGV1.Rows(i).Cells(5).Value) ^ 2)
            difList.Add(dif)
        Next

        Dim mindif As Double = 100000
        Dim minloc As Integer?

        For i As Integer = 0 To difList.Count - 1
            If difList(i) < mindif Then mindif = difList(i) : minloc = i
        Next

        sel_row = CInt(minloc)

        Label9.Text = sel_row
        Label10.Text = mindif
        Label10.Text = DGV1.Rows(sel_row).Cells(4).Value
        Label11.Text = DGV1.Rows(sel_row).Cells(5).Value

        Alt_disp.Text = Format(m2f(DGV1.Rows(sel_row).Cells(1).Value), "F0")
        Dir_disp.Text = Format(DGV1.Rows(sel_row).Cells(2).Value, "F0")
        SPD_disp.Text = Format(DGV1.Rows(sel_row).Cells(3).Value, "F1")

        ' Errors are ignored because waypoints A and B may not exist.
        Try     'deleting any previous history pin (may not exist)
            Dim wpname As String = "A"
            oziDeleteWpByName(wpname)
            wpname = "B"
            oziDeleteWpByName(wpname)
        Catch ex As Exception
        End Try

        ' drawPoint replaces the pin point file and reloads set 3 before the map is refreshed.
        drawPoint(DGV1.Rows(sel_row).Cells(4).Value, DGV1.Rows(sel_row).Cells(5).Value)
        oziRefreshMap()
        oziRefreshMap()
    End Sub

    ''' <summary>
    ''' Moves by 30 or 60 rows, not seconds, then clamps to 0 to dgvcount. Example: sel_row 20 with
    ''' Back2 gives -40, which becomes 0.
    ''' </summary>
    Private Sub Navigate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fwd1.Click, fwd2.Click, Back2.Click, Back1.Click

        If Not OEfound Then Exit Sub

        If DGV1.RowCount < 2 Then Exit Sub
        Try     'deleting any previous history pin (may not exist)
            Dim wpname As String = "A"
            oziDeleteWpByName(wpname)
            wpname = "B"
            oziDeleteWpByName(wpname)
        Catch ex As Exception
        End Try

        If sender Is Back1 Then sel_row -= 30
        If sender Is Back2 Then sel_row -= 60
        If sender Is Fwd1 Then sel_row += 30
        If sender Is fwd2 Then sel_row += 60
        If sel_row < 0 Then sel_row = 0
        If sel_row > dgvcount Then sel_row = dgvcount

        Label9.Text = sel_row

        Alt_disp.Text = Format(m2f(DGV1.Rows(sel_row).Cells(1).Value), "F0")
        Dir_disp.Text = Format(DGV1.Rows(sel_row).Cells(2).Value, "F0")
        SPD_disp.Text = Format(DGV1.Rows(sel_row).Cells(3).Value, "F1")

        drawPoint(DGV1.Rows(sel_row).Cells(4).Value, DGV1.Rows(sel_row).Cells(5).Value)
        oziRefreshMap()

    End Sub

    ''' <summary>
    ''' Writes FN with a red icon and text style line and a single point, then loads it into set 3,
    ''' replacing the earlier pin. lat and lon are concatenated in the current culture.
    ''' </summary>
    Private Sub drawPoint(ByVal lat As Double, ByVal lon As Double)
        If Not OEfound Then Exit Sub
        Dim icoBC As Integer = ColourToRGB(Color.Red.ToArgb)
        Dim vFontColour As Integer = ColourToRGB(Color.Red.ToArgb)
        Dim nicon As Integer = 6
        Dim sb As New StringBuilder
        sb.Append("OziExplorer Point File Version 1.0")
        sb.AppendLine()
        sb.Append("WGS 84")
        sb.AppendLine()
        sb.Append("Reserved 1")
        sb.AppendLine()
        sb.Append("Reserved 2")
        sb.AppendLine()

        sb.Append(icoBC & "," & vFontColour & "," & nicon & ",8,2,0,History")
        sb.AppendLine()
        sb.Append(lat & "," & lon & ",0,,,,,-777")
        sb.AppendLine()
        Using sw As New StreamWriter(FN, False)
            sw.Write(sb)
        End Using

        oziLoadPTfile(3, FN)

    End Sub

    ''' <summary>
    ''' Applies the width to tracks trkno to trkno+colours. Track trkno is set again at width plus 4
    ''' so it matches the outline drawn by DrawTrackColour.
    ''' </summary>
    Private Sub TrkWidth_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkWidth.ValueChanged

        If Not OEfound Then Exit Sub

        ' The binding stores the new width only after this handler has run.
        My.Settings.trkWidth = trkWidth.Value
        trackWidthDisplay.Text = My.Settings.trkWidth
        For i As Integer = trkno To trkno + My.Settings.colours
            oziSetTrackWidth(i, My.Settings.trkWidth)
            If i = trkno Then oziSetTrackWidth(i, My.Settings.trkWidth + 4)
        Next
        oziRefreshMap()

    End Sub

    ''' <summary>
    ''' Keeps max at least 50 above min. Example: min 1000 and max set to 1020 gives max 1050. This
    ''' assignment fires the handler again, and the check then passes.
    ''' </summary>
    Private Sub maxAlt_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles maxAlt.ValueChanged
        If maxAlt.Value < minAlt.Value + 50 Then
            maxAlt.Value = minAlt.Value + 50
        End If
    End Sub

    ''' <summary>
    ''' Keeps min at least 50 below max; the correction re-fires this handler, which then finds the
    ''' gap satisfied.
    ''' </summary>
    Private Sub minAlt_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles minAlt.ValueChanged
        If minAlt.Value > maxAlt.Value - 50 Then
            minAlt.Value = maxAlt.Value - 50
        End If
    End Sub

    ''' <summary>
    ''' Stores _ArrowAMax and _ArrowAMin as the manual range that DrawTrackColour converts from feet
    ''' when autoscale is off.
    ''' </summary>
    Private Sub GetfromOT_BTN_Click(sender As Object, e As EventArgs) Handles GetfromOT_BTN.Click
        My.Settings.maxalt = _ArrowAMax
        My.Settings.minalt = _ArrowAMin
    End Sub

    Private Sub settingsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles settingsButton.Click
        If SettingsBox.Visible Then
            SettingsBox.Visible = False
            DGV1.Visible = False
        Else
            SettingsBox.Visible = True
            trackWidthDisplay.Text = My.Settings.trkWidth
            My.Settings.ColourMaxAlt = _ArrowAMax
        End If
    End Sub

    ''' <summary>
    ''' Clears tracks trkno to trkno+colours, which is one more step than the bar's Maximum;
    ''' Increment stops at Maximum.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = My.Settings.colours
        ProgressBar1.Value = 0
        ProgressBar1.Visible = True
        For j As Integer = trkno To trkno + My.Settings.colours
            oziClearTrack(j)
            ProgressBar1.Increment(1)
            ProgressBar1.Refresh()
        Next
        ProgressBar1.Visible = False

    End Sub

End Class
