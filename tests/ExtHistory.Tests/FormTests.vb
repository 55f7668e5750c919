Imports System.IO
Imports System.Reflection
Imports Ext_History
Imports oziTarget

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test opens Form1 as the host stand-in does, on a small track of its own, and reads the
''' lines the stand-in map writes for each call.
''' </summary>
Public Class FormTests
    Implements IDisposable

    ''' <summary>
    ''' The shared default settings instance; it is reset in the constructor and may be saved or
    ''' reloaded by a test, so every test starts from defaults.
    ''' </summary>
    ReadOnly settings As Ext_History.My.MySettings = Ext_History.My.MySettings.Default
    ReadOnly mapCalls As New MapLines
    ReadOnly t0 As New DateTime(2026, 8, 1, 10, 0, 1)
    Dim form As Form1

    Public Sub New()
        ' The trailing separator matters because every path here and in the form is built by plain
        ' concatenation, as in appData & "HistoryPick.plt".
        appData = Path.Combine(Path.GetTempPath(), "history-" & Guid.NewGuid.ToString("N")) & Path.DirectorySeparatorChar
        Directory.CreateDirectory(appData)
        hsh.Clear()
        settings.Reset()
        Console.SetOut(mapCalls)
    End Sub

    ''' <summary>
    ''' The form is closed before the folder is deleted, because closing it still writes
    ''' HistoryPick.plt and loads it on the map.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If form IsNot Nothing AndAlso Not form.IsDisposed Then form.Close()
        Console.SetOut(mapCalls.Runner)
        Directory.Delete(appData, True)
    End Sub

    ''' <summary>
    ''' Keeps the lines of the stand-in map and passes the test runner's own on.
    ''' </summary>
    Private Class MapLines
        Inherits StringWriter
        ''' <summary>
        ''' Read when the field is initialised, which is before the constructor calls
        ''' Console.SetOut, so this is the test runner's own writer.
        ''' </summary>
        Public ReadOnly Runner As TextWriter = Console.Out

        Public Overrides Sub WriteLine(ByVal value As String)
            If value IsNot Nothing AndAlso value.StartsWith("ozi") Then GetStringBuilder.AppendLine(value) Else Runner.WriteLine(value)
        End Sub

        ''' <summary>
        ''' Write calls and the parameterless WriteLine below are passed on and never recorded.
        ''' </summary>
        Public Overrides Sub Write(ByVal value As String)
            Runner.Write(value)
        End Sub

        Public Overrides Sub WriteLine()
            Runner.WriteLine()
        End Sub
    End Class

    ''' <summary>
    ''' Fills allData with one row a second from t0, at the altitudes given in metres.
    ''' </summary>
    Private Sub Track(ByVal ParamArray alts As Double())
        allData.Rows.Clear()
        For i As Integer = 0 To alts.Length - 1
            ' Row i is i seconds after t0; for example, Track(500, 510) gives the rows (t0, 500,
            ' 90, 50, -33.9, 151.1) and (t0+1s, 510, 91, 50.1, -33.899, 151.101).
            allData.Rows.Add(t0.AddSeconds(i), alts(i), 90 + i, 50 + i / 10, -33.9 + i / 1000, 151.1 + i / 1000)
        Next
    End Sub

    ''' <summary>
    ''' Opens the window; a paid one also opens the settings panel.
    ''' </summary>
    Private Function Open(Optional ByVal paid As Boolean = False) As Form1
        ' Set before the form is created, so the window sees the paid or unpaid state when it
        ' opens.
        ext2 = paid
        form = New Form1
        form.Show()
        If paid Then form.settingsButton.PerformClick()
        Return form
    End Function

    ' A hidden button ignores PerformClick, so its click is raised directly.
    Private Sub ClickHidden(ByVal b As Button)
        ' OnClick is protected on Control, so it is reached through reflection; it raises Click
        ' whatever the button's Visible state.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(b, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Clicks a hidden button, closes the message box it shows and returns that box's caption.
    ''' </summary>
    Private Function ClickPastMessage(ByVal b As Button) As String
        Dim caption As String = Nothing
        ' The message box runs its own modal loop, which keeps the timer ticking while the click
        ' waits; each tick closes every open form except the test's window and keeps the caption
        ' of the last one. If no box appears, the result is Nothing.
        Using t As New Timer With {.Interval = 50}
            AddHandler t.Tick, Sub()
                                   ' Copied with ToList, because closing a form changes OpenForms
                                   ' while it is being enumerated.
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                       If f IsNot form Then caption = f.Text : f.Close()
                                   Next
                               End Sub
            t.Start()
            ClickHidden(b)
        End Using
        Return caption
    End Function

    ''' <summary>
    ''' The map calls so far, and a fresh start for the next ones.
    ''' </summary>
    Private Function TakeCalls() As String()
        Dim calls As String() = mapCalls.ToString.Split({Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)
        mapCalls.GetStringBuilder.Clear()
        Return calls
    End Function

    ' The point lines of a band file.
    Private Function BandPoints(ByVal band As Integer) As String()
        ' & binds more loosely than +, so 800 + band is added first; band 2 reads History_802.plt.
        ' Six header lines are skipped, the number PrepPlot writes.
        Return File.ReadAllLines(appData & "History_" & 800 + band & ".plt").Skip(6).Where(Function(l) l <> "").ToArray
    End Function

    <Fact>
    Public Sub Open_RestoresPositionMarksHistoryAndGatesUnpaid()
        ' An x of 5000 lies off the screen. The test expects the window to be centred horizontally
        ' while the saved y of 40 is kept.
        settings.location = New Point(5000, 40)
        settings.trkWidth = 9
        Open()
        Assert.Equal(New Point(CInt(winW / 2 - form.Width / 2), 40), form.Location)
        Assert.Equal("Open", hsh("History"))
        Assert.Equal("9", form.trackWidthDisplay.Text)
        Assert.True(form.TableLayoutPanel2.Enabled)
        Assert.False(form.FindBtn.Enabled)
        Assert.False(form.settingsButton.Enabled)
        Assert.Equal("Live Tracking / Pro Pack subscription required", form.warninglbl.Text)
        Assert.True(form.warninglbl.Visible)
    End Sub

    <Fact>
    Public Sub Close_UnmarksHistorySavesSettingsAndClearsThePin()
        Track(500, 510, 520)
        Open()
        ' Changed after opening, so it survives Reload only if closing the window saves the
        ' settings.
        settings.colours = 5
        TakeCalls()
        form.Close()
        Assert.False(hsh.ContainsKey("History"))
        Assert.Equal({"oziLoadPTfile 3 " & appData & "HistoryPick.plt points=0"}, TakeCalls())
        Assert.EndsWith("255,255,8,8,2,0,History", File.ReadAllText(appData & "HistoryPick.plt"))
        settings.Reload()
        Assert.Equal(5, settings.colours)
    End Sub

    <Fact>
    Public Sub GetData_SortsByTimeAndShowsFirstLastAndCount()
        Track(500, 510, 520, 530)
        ' Moving row 0 to t0+10s makes the sorted grid order rows 1, 2, 3, 0. The labels are
        ' expected to show allData's first and last rows as stored, and the count label to show 3
        ' for four rows.
        allData.Rows(0)(0) = t0.AddSeconds(10)
        Open()
        ClickHidden(form.Button1)
        Assert.Equal(t0.AddSeconds(10).ToString, form.Label5.Text)
        Assert.Equal(t0.AddSeconds(3).ToString, form.Label6.Text)
        Assert.Equal("Points:3", form.PointcontLBL.Text)
        Assert.Equal(t0.AddSeconds(1), form.DGV1.Rows(0).Cells(0).Value)
        Assert.Equal(t0.AddSeconds(10), form.DGV1.Rows(3).Cells(0).Value)
    End Sub

    <Fact>
    Public Sub GetData_WarnsOnTooFewRowsAndOnNoData()
        Track(500, 510)
        Open()
        Assert.Equal("WARNING", ClickPastMessage(form.Button1))
        Assert.Equal("Points", form.PointcontLBL.Text)
        Track()
        ' With no rows, the count label is expected to read -1; with two rows, it keeps its plain
        ' caption.
        Assert.Equal("WARNING", ClickPastMessage(form.Button1))
        Assert.Equal("Points:-1", form.PointcontLBL.Text)
    End Sub

    <Fact>
    Public Sub DrawColour_WritesAltitudeBandsAndLoadsThemWithTheOutline()
        ' Bands of 250 m from 1000 m; the third row repeats the second's second.
        Track(1000, 1100, 1300, 1500, 1600, 2000)
        ' The row at 1300 m is the one that repeats a second, so tempTask.plt holds five points.
        ' The expected bands are then 1000 and 1100 in band 1, 1500 in band 2, 1600 in band 3 and
        ' 2000 in band 4, each band ending with the next band's first point.
        allData.Rows(2)(0) = t0.AddSeconds(1)
        settings.colours = 4
        Open(paid:=True)
        TakeCalls()
        form.Button3.PerformClick()
        Assert.Equal({"oziLoadTrackFile 800 " & appData & "tempTask.plt points=5",
                      "oziLoadTrackFile 801 " & appData & "History_801.plt points=3",
                      "oziLoadTrackFile 802 " & appData & "History_802.plt points=2",
                      "oziLoadTrackFile 803 " & appData & "History_803.plt points=2",
                      "oziLoadTrackFile 804 " & appData & "History_804.plt points=1"}, TakeCalls())
        Assert.False(File.Exists(appData & "tempTask.plt"))
        ' The lowest point joins band 1; a band change also ends the previous band's file.
        Dim band1 As String() = BandPoints(1)
        ' The third field of a track point line is 1 where a new segment starts.
        Assert.Equal({"1", "0", "0"}, band1.Select(Function(l) l.Split(","c)(2)))
        Dim joint As String() = band1(2).Split(","c), start As String() = BandPoints(2)(0).Split(","c)
        ' Band files hold altitude in feet, so 1500 m is compared as m2f(1500) to six places.
        Assert.Equal(m2f(1500), CDbl(joint(3)), 6)
        Assert.Equal(joint.Take(2), start.Take(2))
        Assert.Equal("1", start(2))
        ' One altitude for every row puts every point in band 1.
        Track(1200, 1200, 1200)
        form.Button3.PerformClick()
        Assert.Equal(3, BandPoints(1).Length)
        ' A start at sea level that dips below it is drawn, with minAlt at its Minimum of 0.
        Track(0, -2, 800)
        form.Button3.PerformClick()
        Assert.Equal({0D, CDec(m2f(800))}, {form.minAlt.Value, form.maxAlt.Value})
    End Sub

    <Fact>
    Public Sub DrawColour_ManualScaleHoldsPointsOutsideTheRangeInTheEndBands()
        ' In feet these are about 984, 2953 and 9843. A manual range of 0 to 4000 in 4 colours
        ' gives bands of 1000 ft: 984 lands in band 1, 2953 in band 3, and 9843, above the
        ' maximum, in band 4.
        Track(300, 900, 3000)
        settings.colours = 4
        settings.autoscale = False
        Open(paid:=True)
        settings.minalt = 0
        settings.maxalt = 4000
        form.Button3.PerformClick()
        Assert.Single(BandPoints(1).Skip(1))
        Assert.Equal(2, BandPoints(3).Length)
        Assert.Single(BandPoints(4))
        ' A point more than a band below the minimum joins band 1 too.
        settings.minalt = 2000
        ' With bands of 500 ft from 2000, the point at 984 ft is below the range but still goes to
        ' band 1, followed by the joint at 2953.
        form.Button3.PerformClick()
        Assert.Equal(2, BandPoints(1).Length)
    End Sub

    <Fact>
    Public Sub DrawSimple_KeepsTheRowsEveryFilterSeconds()
        Track(500, 510, 520, 530, 540, 550, 560, 570, 580, 590, 600)
        ' Deleted from the highest index down, so earlier indexes stay valid. This leaves rows at
        ' seconds 0, 3, 5, 7 and 10, and three of them are expected in the file.
        For Each i As Integer In {9, 8, 6, 4, 2, 1}
            allData.Rows(i).Delete()
        Next
        Open(paid:=True)
        TakeCalls()
        form.SimpleButton.PerformClick()
        Assert.Equal({"oziLoadTrackFile 800 " & appData & "tempTask.plt points=3"}, TakeCalls())
    End Sub

    <Fact>
    Public Sub DrawPointByPoint_CreatesAndShowsTrack799()
        Track(500, 510, 520, 530)
        Open()
        TakeCalls()
        ' Button2 is hidden and works unpaid. Each row becomes one point of track 799 with code 1,
        ' followed by one show and one refresh.
        ClickHidden(form.Button2)
        Dim calls As String() = TakeCalls()
        Assert.Equal(4, calls.Count(Function(c) c.StartsWith("oziCreateTrackPoint 799 1 ")))
        Assert.Equal({"oziShowTrack 799 points=4", "oziRefreshMap"}, calls.Skip(4))
    End Sub

    <Fact>
    Public Sub Find_PicksTheNearestRowOnAMapOrObjectClick()
        Track(500, 1500, 2500, 3500)
        Open(paid:=True)
        TakeCalls()
        form.FindBtn.PerformClick()
        Assert.Equal({"oziObjectClickON", "oziMapSingleClickON"}, TakeCalls())
        Dim zone As String = "56H"
        ' This point is next to row 1 (-33.899, 151.101), so the pick is expected to show that
        ' row: 1500 m in feet, direction 91 and speed 50.1.
        MSCCallBackPtr.Invoke("", 10, 20, -33.8989, 151.1011, zone, 0, 0)
        Assert.Equal("1", form.Label9.Text)
        Assert.Equal(Format(m2f(1500), "F0"), form.Alt_disp.Text)
        Assert.Equal("91", form.Dir_disp.Text)
        Assert.Equal("50.1", form.SPD_disp.Text)
        Dim calls As String() = TakeCalls()
        ' After a pick, both click callbacks are turned off and the waypoints A and B are removed
        ' before the pin file is loaded.
        Assert.Equal({"oziObjectClickOFF", "oziMapSingleClickOFF", "oziDeleteWpByName A", "oziDeleteWpByName B"}, calls.Take(4))
        Assert.Contains("oziLoadPTfile 3 " & appData & "HistoryPick.plt points=1", calls)
        Assert.StartsWith("-33.899,151.101,0", File.ReadAllLines(appData & "HistoryPick.plt")(5))
        Dim oType As String = "Waypoint", sName As String = "W1"
        ' The object click lies exactly on row 3.
        MOCCallBackPtr.Invoke(oType, -33.897, 151.103, zone, 0, 0, sName)
        Assert.Equal("3", form.Label9.Text)
    End Sub

    <Fact>
    Public Sub Step_MovesThePickByRowsAndClampsAtBothEnds()
        Track(Enumerable.Range(0, 100).Select(Function(i) 500.0 + i).ToArray)
        Open()
        ClickHidden(form.Button1)
        TakeCalls()
        ' The pick starts at row 0, so stepping back stays at 0. The steps traced here are fwd2
        ' +60 and Fwd1 +30: 0→60→90, then 120 clamps to 99, and Back2 gives 39.
        form.Back1.PerformClick()
        Assert.Equal("0", form.Label9.Text)
        form.fwd2.PerformClick()
        Assert.Equal("60", form.Label9.Text)
        Assert.Equal(Format(m2f(560), "F0"), form.Alt_disp.Text)
        Assert.Contains("oziLoadPTfile 3 " & appData & "HistoryPick.plt points=1", TakeCalls())
        form.Fwd1.PerformClick()
        Assert.Equal("90", form.Label9.Text)
        form.Fwd1.PerformClick()
        Assert.Equal("99", form.Label9.Text)
        form.Back2.PerformClick()
        Assert.Equal("39", form.Label9.Text)
    End Sub

    <Fact>
    Public Sub TrackWidth_SetsTheWidthOfEveryTrackWithTheOutlineFourWider()
        settings.colours = 2
        Open(paid:=True)
        TakeCalls()
        form.trkWidth.Value = 7
        ' With 2 colours, track 800 is set twice, first to the width and then to the width plus 4,
        ' followed by tracks 801 and 802 and one refresh.
        Assert.Equal({"oziSetTrackWidth 800 7", "oziSetTrackWidth 800 11", "oziSetTrackWidth 801 7", "oziSetTrackWidth 802 7", "oziRefreshMap"}, TakeCalls())
        Assert.Equal("7", form.trackWidthDisplay.Text)
        Assert.Equal(7, settings.trkWidth)
    End Sub

    <Fact>
    Public Sub AltitudeScale_KeepsMinAndMax50ApartAndStoresThem()
        Open(paid:=True)
        form.maxAlt.Value = 3000
        ' Setting the minimum within 50 of the maximum is expected to pull it down to 2950; a
        ' maximum of 2960 is then raised back to 2950 + 50.
        form.minAlt.Value = 2990
        Assert.Equal(2950D, form.minAlt.Value)
        form.maxAlt.Value = 2960
        Assert.Equal(3000D, form.maxAlt.Value)
        form.CheckBox1.Checked = False
        form.NumberColours.Text = "6"
        Assert.Equal({2950D, 3000D}, {settings.minalt, settings.maxalt})
        Assert.False(settings.autoscale)
        Assert.Equal(6, settings.colours)
    End Sub

    <Fact>
    Public Sub SetFromHost_CopiesTheHostRange()
        _ArrowAMax = 20000
        _ArrowAMin = 1500
        Open(paid:=True)
        form.GetfromOT_BTN.PerformClick()
        Assert.Equal({1500D, 20000D}, {settings.minalt, settings.maxalt})
    End Sub

    <Fact>
    Public Sub SettingsButton_ShowsAndHidesThePanel()
        _ArrowAMax = 18000
        Open(paid:=True)
        Assert.True(form.SettingsBox.Visible)
        ' Opening the settings panel is expected to copy the host's maximum of 18000 into
        ' ColourMaxAlt.
        Assert.Equal(18000D, settings.ColourMaxAlt)
        form.settingsButton.PerformClick()
        Assert.False(form.SettingsBox.Visible)
    End Sub

    <Fact>
    Public Sub Clear_ClearsTheOutlineAndBandTracks()
        settings.colours = 3
        Open(paid:=True)
        TakeCalls()
        form.Button7.PerformClick()
        ' Track 800 is cleared first, then tracks 801 to 800 + colours.
        Assert.Equal({"oziClearTrack 800", "oziClearTrack 801", "oziClearTrack 802", "oziClearTrack 803"}, TakeCalls())
    End Sub

End Class
