''' <summary>
''' Keeps each setting as its own text file in the VocTrainor\Settings folder under Form1.Dir, named
''' after the setting with an .ini extension. Save writes the text, Load reads it back whole, and
''' List rebuilds the setting names from the file names.
''' </summary>
Public Class Settings
    Public Shared Sub Save(Name As String, Text As String)
        Using File As New IO.StreamWriter(Form1.Dir & "\VocTrainor\Settings\" & Name & ".ini")
            File.Write(Text)
        End Using
    End Sub
    Public Shared Function Load(Name As String) As String
        If IO.File.Exists(Form1.Dir & "\VocTrainor\Settings\" & Name & ".ini") Then
            Using File As New IO.StreamReader(Form1.Dir & "\VocTrainor\Settings\" & Name & ".ini")
                Return File.ReadToEnd
            End Using
        Else
            ' Only Farbe has a default; any other missing setting returns this message text itself
            ' as the value.
            If Name = "Farbe" Then
                Return "orange"
            Else
                Return "Die Einstellung konnte nicht abgerufen werden"
            End If
        End If
    End Function
    Public Shared Function List() As List(Of String)
        Dim Ergebnis As New List(Of String)
        For Each Einstellung As String In IO.Directory.GetFiles(Form1.Dir & "\VocTrainor\Settings")
            ' Keeps the file name up to its first dot: "...\Settings\Farbe.ini" gives "Farbe",
            ' while "a.b.ini" gives only "a".
            Ergebnis.Add(Einstellung.Split("\").Last.Split(".").First)
        Next
        Return Ergebnis
    End Function
End Class
