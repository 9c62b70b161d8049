Imports System.Globalization

Namespace LanvoRix
Module Module1

    Public Sub TraceWriteLine(ByVal msg As String)
        Trace.WriteLine(msg)
    End Sub

    Public Sub TraceWriteError(ByVal msg As String, ByVal ex As Exception)
        Trace.WriteLine(msg & ": " & ex.ToString())
    End Sub

    ''' <summary>
    ''' The name of the UI language, e.g. en-US, as GetString2 takes it.
    ''' </summary>
    Public Function FindLanguageID() As String
        Return CultureInfo.CurrentUICulture.Name
    End Function

    ''' <summary>
    ''' The text of a key from the string table (My Project\Resources.resx) in that language,
    ''' falling back to the table's own (English) text.
    ''' </summary>
    Public Function GetString2(ByVal key As String, ByVal lang As String) As String
        Return My.Resources.Resources.ResourceManager.GetString(key, New CultureInfo(lang))
    End Function

End Module
End Namespace
