' Stand-in for the 16-channel time-tagger device and its maker's driver library, which can't be had
' here. It holds only the members that the program calls. The tags come from a text file named by the
' environment variable GARDEVIA_TAGS: one tag a line, channel (1 to 16) and time in tagger units.
Public Class TimeTagger
    Dim Tag_channels As New List(Of Byte)
    Dim Tag_times As New List(Of Long)
    Dim Delays(16) As Integer
    Dim Timetag_mode As Boolean

    Public Function GetResolution() As Double
        Return 156.25E-12
    End Function

    Public Sub StartTimetags()
        Tag_channels.Clear()
        Tag_times.Clear()
        Dim path = Environment.GetEnvironmentVariable("GARDEVIA_TAGS")
        If Not String.IsNullOrEmpty(path) Then
            For Each line In IO.File.ReadAllLines(path)
                Dim parts = line.Split({" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
                If parts.Length = 2 Then
                    Tag_channels.Add(Byte.Parse(parts(0)))
                    Tag_times.Add(Long.Parse(parts(1)))
                End If
            Next
        End If
        Timetag_mode = True
    End Sub

    Public Sub StopTimetags()
        Timetag_mode = False
    End Sub

    Public Sub SetDelay(channel As Integer, delay As Integer)
        Delays(channel) = delay
    End Sub

    ''' <summary>
    ''' Copies every tag of the file, each time plus its channel's delay, in time order.
    ''' </summary>
    Public Function ReadTags(channels As Byte(), times As Long()) As Integer
        If Not Timetag_mode Then Return 0
        Dim tags = Enumerable.Range(0, Tag_times.Count).Select(Function(k) New With {
            .Channel = Tag_channels(k), .Time = Tag_times(k) + Delays(Tag_channels(k))}).OrderBy(Function(tag) tag.Time).ToArray()
        For k = 0 To tags.Length - 1
            channels(k) = tags(k).Channel
            times(k) = tags(k).Time
        Next
        Return tags.Length
    End Function
End Class

''' <summary>
''' Stand-in for the tagger's logic-mode object.
''' </summary>
Public Class TimeTaggerLogic
    Dim Tagger As TimeTagger

    Public Sub New(tagger As TimeTagger)
        Me.Tagger = tagger
    End Sub

    Public Sub SwitchLogicMode()
        Tagger.StopTimetags()
    End Sub
End Class
