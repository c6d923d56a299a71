Imports System.Reflection
Imports VocTrainor

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Helpers for driving the program as it runs: a fresh default instance of Form1 on a temporary
''' data folder, message boxes answered while a handler runs, and input events raised on controls.
''' </summary>
Module Hilfe
    ''' <summary>
    ''' Replaces the default instance Form1 (the main window the program's code reaches through
    ''' "Form1.") with a new one whose Dir is an empty temporary folder with VocTrainor\ in it, and
    ''' shows it; its start worker has finished on return.
    ''' </summary>
    Function NeuesForm1() As Form1
        Global.VocTrainor.My.MyProject.Forms.Form1 = Nothing
        Dim Ordner = Path.Combine(Path.GetTempPath(), "vt-test-" & Guid.NewGuid.ToString("N"))
        For Each Unterordner In {"Lektionen", "Bilder", "Fremdzeichen"}
            Directory.CreateDirectory(Path.Combine(Ordner, "VocTrainor", Unterordner))
        Next
        Dim F = Global.VocTrainor.My.MyProject.Forms.Form1
        F.Dir = Ordner
        F.Show()
        Do
            Application.DoEvents()
        Loop While F.BackgroundWorker1.IsBusy
        Return F
    End Function

    ''' <summary>A file under Form1.Dir\VocTrainor.</summary>
    Function Datei(F As Form1, Name As String) As String
        Return Path.Combine(F.Dir, "VocTrainor", Name)
    End Function

    ''' <summary>Writes a lesson into Lektionen.ini and its lines into Lektionen\Name.ini, then reloads the list.</summary>
    Function Lektion(F As Form1, Name As String, Sprache As String, ParamArray Zeilen As String()) As Lektion
        File.AppendAllText(Datei(F, "Lektionen.ini"), Name & "|Beschreibung von " & Name & "|" & Sprache & vbNewLine)
        File.WriteAllLines(Datei(F, "Lektionen\" & Name & ".ini"), Zeilen)
        F.Lektionen = F.LektionenLaden()
        Return F.Lektionen.First(Function(L) L.Name = Name)
    End Function

    ''' <summary>Runs Aktion while a timer calls Tick every 30 ms from inside its modal loops.</summary>
    Private Sub MitUhr(Aktion As Action, Tick As Action(Of Timer))
        Dim Uhr As New Timer With {.Interval = 30}
        AddHandler Uhr.Tick, Sub() Tick(Uhr)
        Uhr.Start()
        Try
            Aktion()
        Finally
            Uhr.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Runs Aktion; every message box it opens is recorded and answered with Antwort, and the
    ''' program's error dialog (Fehler) with "Fortfahren". Returns the texts of the boxes.
    ''' </summary>
    Function Meldungen(Aktion As Action, Optional Antwort As DialogResult = DialogResult.OK) As List(Of String)
        Dim Texte As New List(Of String)
        Dim Erledigt As New HashSet(Of Form)
        MitUhr(Aktion, Sub(Uhr)
                           For Each Box In Application.OpenForms.Cast(Of Form).Where(Function(X) X.GetType.Name = "MessageBoxForm" OrElse TypeOf X Is Fehler).ToList
                               If Not Erledigt.Add(Box) Then
                               ElseIf TypeOf Box Is Fehler Then
                                   Texte.Add(DirectCast(Box, Fehler).Fehlermeldung)
                                   Box.DialogResult = DialogResult.OK
                               Else
                                   Texte.Add(CStr(Box.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Box)))
                                   Box.DialogResult = Antwort
                               End If
                           Next
                       End Sub)
        Return Texte
    End Function

    ''' <summary>Runs Aktion, which opens a modal T; Bearbeiten is run on it once it is shown.</summary>
    Sub ImDialog(Of T As Form)(Aktion As Action, Bearbeiten As Action(Of T))
        MitUhr(Aktion, Sub(Uhr)
                           Dim Dialog = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(X) X.Visible)
                           If Dialog IsNot Nothing Then
                               Uhr.Stop()
                               Bearbeiten(Dialog)
                           End If
                       End Sub)
    End Sub

    Sub Klick(Ziel As Control)
        Auslösen(Ziel, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>Raises a protected event (OnClick, OnKeyDown, OnPaint ...) on a control, as user input or Windows does.</summary>
    Sub Auslösen(Ziel As Control, Ereignis As String, Argumente As EventArgs)
        Ziel.GetType.GetMethod(Ereignis, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Ziel, {Argumente})
    End Sub

    Sub Taste(Ziel As Control, Key As Keys)
        Auslösen(Ziel, "OnKeyDown", New KeyEventArgs(Key))
    End Sub

    ''' <summary>Lets Worker start, then pumps messages until it has finished.</summary>
    Sub Fertig(Worker As ComponentModel.BackgroundWorker)
        Warten(100)
        Do While Worker.IsBusy
            Application.DoEvents()
        Loop
    End Sub

    ''' <summary>Pumps messages for about Millisekunden, so timers and workers can run.</summary>
    Sub Warten(Millisekunden As Integer)
        Dim Ende = Now.AddMilliseconds(Millisekunden)
        Do While Now < Ende
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop
    End Sub
End Module
