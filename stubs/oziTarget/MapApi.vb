' Stand-in for the map program's API, a Windows DLL that can't run here. Each call writes one
' line naming the call and its arguments; the loads say how many point lines the file holds.
Imports System.IO
Imports System.Linq

Namespace oziTarget

    Public Module MapApi
        ' Points created in each track by oziCreateTrackPoint.
        Private ReadOnly tracks As New Dictionary(Of Integer, Integer)

        ' Non-empty lines after the header lines of a track or point file.
        Private Function PointLines(ByVal fileName As String, ByVal headerLines As Integer) As Integer
            Return File.ReadAllLines(fileName).Skip(headerLines).Count(Function(l) l.Trim <> "")
        End Function

        Public Function oziLoadTrackFile(ByVal trackNum As Integer, ByVal fileName As String) As Integer
            Console.WriteLine("oziLoadTrackFile " & trackNum & " " & fileName & " points=" & PointLines(fileName, 6))
            Return 0
        End Function

        Public Function oziLoadPTfile(ByVal mode As Integer, ByVal fileName As String) As Integer
            Console.WriteLine("oziLoadPTfile " & mode & " " & fileName & " points=" & PointLines(fileName, 5))
            Return 0
        End Function

        Public Function oziCreateTrackPoint(ByVal trackNum As Integer, ByVal code As Integer, ByVal lat As Double, ByVal lon As Double, ByVal altitude As Double, ByVal dateTime As Double) As Integer
            If Not tracks.ContainsKey(trackNum) Then tracks(trackNum) = 0
            tracks(trackNum) += 1
            Console.WriteLine("oziCreateTrackPoint " & trackNum & " " & code & " " & lat & " " & lon & " " & altitude & " " & dateTime)
            Return 0
        End Function

        Public Function oziShowTrack(ByVal trackNum As Integer) As Integer
            Dim count As Integer = 0
            tracks.TryGetValue(trackNum, count)
            Console.WriteLine("oziShowTrack " & trackNum & " points=" & count)
            Return 0
        End Function

        Public Function oziClearTrack(ByVal trackNum As Integer) As Integer
            tracks.Remove(trackNum)
            Console.WriteLine("oziClearTrack " & trackNum)
            Return 0
        End Function

        Public Function oziSetTrackWidth(ByVal trackNum As Integer, ByVal width As Integer) As Integer
            Console.WriteLine("oziSetTrackWidth " & trackNum & " " & width)
            Return 0
        End Function

        Public Function oziRefreshMap() As Integer
            Console.WriteLine("oziRefreshMap")
            Return 0
        End Function

        Public Function oziDeleteWpByName(ByRef name As String) As Integer
            Console.WriteLine("oziDeleteWpByName " & name)
            Return 0
        End Function

        ''' <summary>
        ''' This stub ignores the callback it is given and only writes a line, whereas the map
        ''' program calls it back on each click; nothing here ever invokes it, so the tests call
        ''' Host's stored delegates themselves.
        ''' </summary>
        Public Function oziObjectClickON(ByVal callback As ObjectClickCallback) As Integer
            Console.WriteLine("oziObjectClickON")
            Return 0
        End Function

        Public Function oziObjectClickOFF() As Integer
            Console.WriteLine("oziObjectClickOFF")
            Return 0
        End Function

        Public Function oziMapSingleClickON(ByVal callback As MapClickCallback) As Integer
            Console.WriteLine("oziMapSingleClickON")
            Return 0
        End Function

        Public Function oziMapSingleClickOFF() As Integer
            Console.WriteLine("oziMapSingleClickOFF")
            Return 0
        End Function

    End Module

End Namespace
