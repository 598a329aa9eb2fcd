' Stand-in for the BiQubic library, its maker's own outside library, which can't be had here.
' It holds only the members that Link Checker calls, each doing the real work.
Namespace BiQubic.IO
    Public Class Path
        ''' <summary>
        ''' The folder path ending in one directory separator.
        ''' </summary>
        Public Shared Function AppendBackSlash(ByVal Folder As String) As String
            If Folder.EndsWith(System.IO.Path.DirectorySeparatorChar) Then Return Folder
            Return Folder + System.IO.Path.DirectorySeparatorChar
        End Function

        ''' <summary>
        ''' The full paths of the files in Folder and all its subfolders that match Pattern; an
        ''' empty list for a folder that does not exist.
        ''' </summary>
        Public Shared Function RecurseDirectory(ByVal Folder As String, ByVal Pattern As String) As ArrayList
            If Not System.IO.Directory.Exists(Folder) Then Return New ArrayList
            Return New ArrayList(System.IO.Directory.GetFiles(Folder, Pattern, System.IO.SearchOption.AllDirectories))
        End Function
    End Class
End Namespace

Namespace BiQubic.IO.File
    Public Class INI
        ''' <summary>
        ''' The value of Key in [Section] of an INI file, names matched without regard to case;
        ''' DefaultValue where the file, the section or the key is missing.
        ''' </summary>
        Public Shared Function ReadString(ByVal Section As String, ByVal Key As String, ByVal DefaultValue As String, ByVal Filename As String) As String
            Dim InSection As Boolean = False

            If Not System.IO.File.Exists(Filename) Then Return DefaultValue
            For Each Line As String In System.IO.File.ReadAllLines(Filename)
                Line = Line.Trim()
                If Line.StartsWith("[") AndAlso Line.EndsWith("]") Then
                    InSection = String.Compare(Line.Substring(1, Line.Length - 2).Trim(), Section, True) = 0
                ElseIf InSection AndAlso Line.IndexOf("=") > 0 Then
                    If String.Compare(Line.Substring(0, Line.IndexOf("=")).Trim(), Key, True) = 0 Then
                        Return Line.Substring(Line.IndexOf("=") + 1).Trim()
                    End If
                End If
            Next
            Return DefaultValue
        End Function
    End Class
End Namespace

Namespace BiQubic.GUI
    Public Class Common
        ''' <summary>
        ''' The same CreateParams with the drop-shadow class style (CS_DROPSHADOW) added.
        ''' </summary>
        Public Shared Function GetCreateParamsForDropShadow(ByVal Params As System.Windows.Forms.CreateParams) As System.Windows.Forms.CreateParams
            Params.ClassStyle = Params.ClassStyle Or &H20000
            Return Params
        End Function
    End Class
End Namespace
