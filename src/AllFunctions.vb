''' <summary>
''' Helpers that turn player state and file paths into display text: a readable title from the media
''' player's current URL, a file size with a unit, a rough location class, a parent folder name,
''' trimmed time strings, truncation with an ellipsis, and seconds as clock time. The functions
''' share no state with each other. ConvertHTML is the only one that reads MainForm.WMP.URL, and the
''' others work only on their arguments.
''' </summary>
Module AllFunctions
    Function ConvertHTML(ByVal strNewString As String) As String
        ' The argument's incoming value is overwritten here, so the result always comes from the
        ' player's current URL.
        strNewString = System.IO.Path.GetFileNameWithoutExtension(MainForm.WMP.URL) 'Only gets the filename        
        strNewString = strNewString.Replace("%20", " ")
        strNewString = strNewString.Replace("%21", "!")
        strNewString = strNewString.Replace("%23", "#")
        strNewString = strNewString.Replace("%24", "$")
        ' Decoding runs in order, so "%2520" becomes "%20" and stays that way, because the "%20"
        ' replacement has already run.
        strNewString = strNewString.Replace("%25", "%")
        strNewString = strNewString.Replace("%26", "&")
        strNewString = strNewString.Replace("%27", "'")
        strNewString = strNewString.Replace("%28", "(")
        strNewString = strNewString.Replace("%29", ")")
        strNewString = strNewString.Replace("%2A", "*")
        strNewString = strNewString.Replace("%2B", "+")
        strNewString = strNewString.Replace("%2C", ",")
        strNewString = strNewString.Replace("%2E", ".")
        strNewString = strNewString.Replace("%2F", "/")
        strNewString = strNewString.Replace("%3A", ":")
        strNewString = strNewString.Replace("%3B", ";")
        strNewString = strNewString.Replace("%3C", "<")
        strNewString = strNewString.Replace("%3D", "=")
        strNewString = strNewString.Replace("%3E", ">")
        strNewString = strNewString.Replace("%3F", "?")
        strNewString = strNewString.Replace("%40", "@")
        strNewString = strNewString.Replace("%5B", "[")
        strNewString = strNewString.Replace("%5C", "\")
        strNewString = strNewString.Replace("%5D", "]")
        strNewString = strNewString.Replace("%5E", "^")
        strNewString = strNewString.Replace("%5F", "_")
        strNewString = strNewString.Replace("%60", "`")
        strNewString = strNewString.Replace("%7B", "{")
        strNewString = strNewString.Replace("%7C", "|")
        strNewString = strNewString.Replace("%7D", "}")
        strNewString = strNewString.Replace("%7E", "~")
        ' This runs after "%5F" is decoded, so encoded underscores also turn into spaces.
        strNewString = strNewString.Replace("_", " ")
        ' Dots become spaces only when the URL names an existing file, so titles from web
        ' addresses keep their dots.
        If System.IO.File.Exists(MainForm.WMP.URL) = True Then strNewString = strNewString.Replace(".", " ")
' The label and GoTo strip one trailing space per pass until none remain; an empty string exits at
' once.
RemoveTrailingSpace: If strNewString.EndsWith(" ") = True Then
            strNewString = strNewString.Remove(strNewString.Length - 1, 1)
            GoTo RemoveTrailingSpace
        End If
        Return strNewString
    End Function

    ''' <summary>
    ''' Picks the unit by powers of 1024, so 1536 bytes with RoundTo 1 gives "1.5 kB", while
    ''' anything under 1024 bytes is shown unrounded in B.
    ''' </summary>
    Function GetFileSize(ByVal FilePath As String, ByVal RoundTo As Integer) As String '''Returns the length of the audiofile
        Dim fi As System.IO.FileInfo
        Dim Length As Decimal

        Try
            fi = My.Computer.FileSystem.GetFileInfo(FilePath)

            If fi.Length < 1024 Then
                Return CStr(fi.Length) + " B"

            ElseIf fi.Length >= 1024 And fi.Length < 1048576 Then
                Length = Math.Round(fi.Length / 1024, RoundTo)
                Return CStr(Length) + " kB"

            ElseIf fi.Length >= 1048576 And fi.Length < 1073741824 Then
                Length = Math.Round(fi.Length / 1048576, RoundTo)
                Return CStr(Length) + " MB"

            ElseIf fi.Length >= 1073741824 And fi.Length < 1099511627776 Then
                Length = Math.Round(fi.Length / 1073741824, RoundTo)
                Return CStr(Length) + " GB"

            ElseIf fi.Length >= 1099511627776 And fi.Length < 1125899906842624 Then
                Length = Math.Round(fi.Length / 1099511627776, RoundTo)
                Return CStr(Length) + " TB"

            End If
        Catch ex As Exception
            ' Any failure, such as a missing file, returns the exception text in place of a size.
            Return ex.ToString
        End Try
        ' Reached only for sizes of 1024 TB or more, which match no branch.
        Return "Error"
    End Function

    Function GetFileLocation(ByVal FilePath As String) As String '''Gets where the file is located
        If System.IO.File.Exists(FilePath) = True Then
            ' Any double backslash in an existing path counts as network, not only a leading UNC
            ' prefix.
            If FilePath.Contains("\\") = True Then
                Return "On Network Computer"
            Else
                Return "In This Computer"
            End If
        Else
            If FilePath.Contains("://") = True Then
                Return "Internet"
            Else
                Return "Location Unknown"
            End If
        End If

    End Function

    Function GetFolderName(ByVal strLocation As String) As String '''Get's the FolderName
        If System.IO.Path.HasExtension(strLocation) = True Then
            ' Cuts the extension and then the file name. "C:\Music\Album\song.mp3" gives "Album"; the
            ' separator is the system's, "\" on Windows and "/" elsewhere.
            strLocation = strLocation.Remove(strLocation.LastIndexOf("."), strLocation.Length - strLocation.LastIndexOf("."))
            strLocation = strLocation.Remove(strLocation.LastIndexOf(System.IO.Path.DirectorySeparatorChar), strLocation.Length - strLocation.LastIndexOf(System.IO.Path.DirectorySeparatorChar))
            Return strLocation.Remove(0, strLocation.LastIndexOf(System.IO.Path.DirectorySeparatorChar) + 1)
        Else
            ' With no separator, LastIndexOf returns -1 and Remove throws.
            Return strLocation.Remove(0, strLocation.LastIndexOf(System.IO.Path.DirectorySeparatorChar))
        End If
    End Function

    ''' <summary>
    ''' Trims a leading zero from time text: "05:30" gives "5:30", and "0:07" loses the zero and
    ''' then the colon, giving "07".
    ''' </summary>
    Function RemoveZero(ByVal StringToUse As String) As String
        If StringToUse.StartsWith("00") = False Then
' The GoTo re-enters the label, which re-tests the While condition, so this works like a plain
' loop over the leading zeros.
RemoveLeadingZero: While StringToUse.StartsWith("0") = True
                StringToUse = StringToUse.Remove(0, 1)
                GoTo RemoveLeadingZero
            End While
            While StringToUse.StartsWith(":") = True
                StringToUse = StringToUse.Remove(0, 1)
            End While
        ElseIf StringToUse.StartsWith("00") = True Then
            ' Only one zero is removed, so "00:45" gives "0:45".
            StringToUse = StringToUse.Remove(0, 1)
        End If


        Return StringToUse
    End Function

    Function AutoEllipsis(ByVal MaxChar As Integer, ByVal strToUse As String) As String
        ' The result can be up to MaxChar plus 3 characters long: MaxChar 5 and "Playlist" give
        ' "Playl...". A negative MaxChar makes Remove throw.
        If strToUse.Length > MaxChar Then
            strToUse = strToUse.Remove(MaxChar, strToUse.Length - MaxChar)
            Return strToUse + "..."
        Else
            Return strToUse
        End If
    End Function

    Function ConvertToTime(ByVal Number As Double) As String
        ' 3725.4 seconds gives "01:02:05", and under an hour only minutes and seconds are shown. The
        ' seconds are rounded once, before the split, so 119.6 gives "02:00".
        Dim total As Double = Math.Round(Number)
        Dim hr As Integer = total \ 3600
        Dim min As Integer = (total Mod 3600) \ 60
        Dim sec As Integer = total Mod 60


        ' Hours are not capped at 24, so 90000 seconds gives "25:00:00".
        If hr > 0 Then
            Return Format(hr, "00") + ":" + Format(min, "00") + ":" + Format(sec, "00")
        Else
            Return Format(min, "00") + ":" + Format(sec, "00")
        End If
    End Function
End Module
