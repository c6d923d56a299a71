' Shows the contents of one folder, held in Pfad, as a browsable list with icons, and lets the
' user open, copy, paste, rename, delete, add and draw files there. Laden is the single refresh
' point: every handler that changes Pfad or the folder's contents calls it to rebuild the list and
' both icon lists from disk. Actions rebuild full paths as Pfad, a backslash and the item's Text,
' so item texts must stay bare names. The clipboard file-drop list serves as copy buffer and
' decides which entries are drawn green. A hidden full-window picture view is filled on demand and
' emptied again with Escape.
Imports System.Collections.Specialized

Public Class RessourcenManager1
    ''' <summary>
    ''' Folder currently shown; navigation handlers overwrite it and then call Laden.
    ''' </summary>
    Public Property Pfad As String = Form1.Dir & "\VocTrainor\Bilder"
    ''' <summary>
    ''' Lower-case extensions without the dot, matched against the text after the last "." of an
    ''' item name when the picture view is filled.
    ''' </summary>
    Private BilderFormate As New List(Of String)
    Private Sub RessourcenManager1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Laden()
        BilderFormate.AddRange({"png", "jpg", "gif", "bmp", "ico"})
        ' The picture view control stays hidden until BilderToolStripMenuItem shows it.
        Me.Controls.Add(ImageList)
    End Sub

    ''' <summary>
    ''' Rebuilds the list from Pfad, folders first and then files, adding exactly one image to each
    ''' icon list per item so that an item's ImageIndex, the last index at its time of adding,
    ''' points at its own icon. The file menu stays disabled until a selection change enables it
    ''' again.
    ''' </summary>
    Sub Laden()
        DateiToolStripMenuItem.Enabled = False
        ListView1.Items.Clear()
        ImageList1.Images.Clear()
        ImageList2.Images.Clear()
        For Each Dir As String In IO.Directory.GetDirectories(Pfad)
            Dim Info As New IO.DirectoryInfo(Dir)
            ImageList1.Images.Add(My.Resources.Ordner)
            ImageList2.Images.Add(My.Resources.Ordner)
            Dim Item As New ListViewItem
            ' The bare name is stored because every action rebuilds the full path from Pfad and
            ' this text.
            Item.Text = Dir.Split("\").Last
            Item.Font = New Font(ListView1.Font, FontStyle.Bold)
            Item.ImageIndex = ImageList1.Images.Count - 1
            Item.ToolTipText = Dir & vbNewLine & "Erstellt: " & Info.CreationTime.ToString
            ' Entries whose full path is on the clipboard's file-drop list are drawn green;
            ' copying calls Laden so this mark updates.
            If Clipboard.GetFileDropList.Contains(Dir) Then Item.ForeColor = Color.Green
            Item.SubItems.Add(Info.CreationTime.ToString)
            ListView1.Items.Add(Item)
        Next
        For Each File In IO.Directory.GetFiles(Pfad)
            Dim Info As New IO.FileInfo(File)
            ' Only .png files show their own picture; every other file, other image formats
            ' included, gets its associated shell icon.
            If Info.Extension.ToLower = ".png" Then

                ' The picture is read once; each list gets its own copy, which no longer needs
                ' the stream.
                Using stream As New IO.FileStream(File, IO.FileMode.Open), Bild As New Bitmap(stream)
                    ImageList1.Images.Add(New Bitmap(Bild))
                    ImageList2.Images.Add(New Bitmap(Bild))
                End Using

            Else
                ImageList1.Images.Add(Icon.ExtractAssociatedIcon(File).ToBitmap)
                ImageList2.Images.Add(Icon.ExtractAssociatedIcon(File).ToBitmap)
            End If
            Dim Item As New ListViewItem
            Item.Text = File.Split("\").Last
            Item.ImageIndex = ImageList1.Images.Count - 1
            ' The size is the length divided by 1023.0, cut at the first comma, so with a comma
            ' decimal separator only the whole part remains, e.g. 3000 bytes gives about 2,93 and
            ' shows "2 KB"; with a period separator there is no comma and the fraction stays.
            Item.ToolTipText = File & vbNewLine & "Erstellt: " & Info.CreationTime.ToString & vbNewLine & "Größe: " & (Info.Length / 1023.0).ToString.Split(",").First & " KB"
            Item.SubItems.Add(Info.CreationTime.ToString)
            Item.SubItems.Add((Info.Length / 1023.0).ToString.Split(",").First & " KB")
            If Clipboard.GetFileDropList.Contains(File) Then Item.ForeColor = Color.Green
            ListView1.Items.Add(Item)
        Next
        ToolStripStatusLabel2.Text = Pfad
    End Sub

    ''' <summary>
    ''' The view and sort menu items act as radio groups: each handler sets the list mode and checks
    ''' only its own item.
    ''' </summary>
    Private Sub GroßeSymboleToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles GroßeSymboleToolStripMenuItem.Click
        ListView1.View = View.LargeIcon
        GroßeSymboleToolStripMenuItem.Checked = True
        KleineSymboleToolStripMenuItem.Checked = False
        DetailsToolStripMenuItem.Checked = False
    End Sub

    Private Sub KleineSymboleToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles KleineSymboleToolStripMenuItem.Click
        ListView1.View = View.SmallIcon
        GroßeSymboleToolStripMenuItem.Checked = False
        KleineSymboleToolStripMenuItem.Checked = True
        DetailsToolStripMenuItem.Checked = False
    End Sub

    Private Sub DetailsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DetailsToolStripMenuItem.Click
        ListView1.View = View.Details
        GroßeSymboleToolStripMenuItem.Checked = False
        KleineSymboleToolStripMenuItem.Checked = False
        DetailsToolStripMenuItem.Checked = True
    End Sub

    Private Sub AufsteigendToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AufsteigendToolStripMenuItem.Click
        ListView1.Sorting = SortOrder.Ascending
        AufsteigendToolStripMenuItem.Checked = True
        AbsteigendToolStripMenuItem.Checked = False
    End Sub

    Private Sub AbsteigendToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AbsteigendToolStripMenuItem.Click
        ListView1.Sorting = SortOrder.Descending
        AufsteigendToolStripMenuItem.Checked = False
        AbsteigendToolStripMenuItem.Checked = True
    End Sub

    Private Sub AktualisierenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AktualisierenToolStripMenuItem.Click
        Laden()
    End Sub

    Private Sub RessourcenmanagerSchließenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RessourcenmanagerSchließenToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each shortcut handler only swaps Pfad and reloads.
    ''' </summary>
    Private Sub HauptordnerToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles HauptordnerToolStripMenuItem.Click
        Pfad = Form1.Dir & "\VocTrainor"
        Laden()
    End Sub

    Private Sub RessourcenToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RessourcenToolStripMenuItem1.Click
        Pfad = Form1.Dir & "\VocTrainor\Bilder"
        Laden()
    End Sub

    Private Sub DokumenteToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DokumenteToolStripMenuItem.Click
        Pfad = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        Laden()
    End Sub

    Private Sub BilderToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BilderToolStripMenuItem1.Click
        Pfad = My.Computer.FileSystem.SpecialDirectories.MyPictures
        Laden()
    End Sub

    Private Sub DesktopToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DesktopToolStripMenuItem.Click
        Pfad = My.Computer.FileSystem.SpecialDirectories.Desktop
        Laden()
    End Sub

    Private Sub ListView1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseDoubleClick
        ' Acts on the first selected item: a folder is entered by extending Pfad, anything else is
        ' opened with its associated program.
        If IO.Directory.Exists(Pfad & "\" & ListView1.SelectedItems(0).Text) Then
            Pfad = Pfad & "\" & ListView1.SelectedItems(0).Text
            Laden()
        Else
            Process.Start(Pfad & "\" & ListView1.SelectedItems(0).Text)
        End If
    End Sub


    Private Sub EineEbeneRaufToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles EineEbeneRaufToolStripMenuItem.Click
        ' This cuts the last path segment and its backslash, so "C:\A\B" becomes "C:\A". A drive
        ' keeps its backslash, so "C:\A" becomes "C:\", and going up from there stays there.
        Pfad = Pfad.Substring(0, Pfad.Length - Pfad.Split("\").Last.Length - 1)
        If Pfad.EndsWith(":") Then Pfad &= "\"
        Laden()
    End Sub

    Private Sub BildZeichnenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BildZeichnenToolStripMenuItem.Click
        ' The drawing dialog opens at the mouse position; the name dialog is placed where the
        ' drawing dialog left its Point.
        Dim Paint As New VokabelPaint
        Paint.Point = MousePosition
        If Paint.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim Eingabe As New InPut
            Eingabe.Point = Paint.Point
            If Eingabe.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Saved as "<name>.png" in the current folder; the list reloads after a confirmed
                ' drawing even if naming was cancelled.
                Paint.Image.Save(Pfad & "\" & Eingabe.Text & ".png")
            End If
            Laden()
        End If
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        DateiToolStripMenuItem.Enabled = True
    End Sub

    Private Sub ÖffnenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ÖffnenToolStripMenuItem.Click
        For Each Item As ListViewItem In ListView1.SelectedItems
            Process.Start(Pfad & "\" & Item.Text)
        Next
    End Sub

    Private Sub LöschenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LöschenToolStripMenuItem.Click
        ' Any exception leaves the loop, so the remaining selected items are not asked about and
        ' one error message is shown.
        Try
            For Each Item As ListViewItem In ListView1.SelectedItems
                ' Each item is confirmed separately; No and Cancel both skip just that item.
                If MessageBox.Show("Bist du sicher, dass du" & vbNewLine & Item.Text & vbNewLine & "löschen möchtest?", "Löschen", MessageBoxButtons.YesNoCancel) = Windows.Forms.DialogResult.Yes Then
                    ' Folders are deleted with all their contents.
                    If IO.Directory.Exists(Pfad & "\" & Item.Text) Then IO.Directory.Delete(Pfad & "\" & Item.Text, True) Else IO.File.Delete(Pfad & "\" & Item.Text)
                    Laden()
                End If
            Next
        Catch ex As Exception
            MessageBox.Show("Datei konnte nicht gelöscht werden. Möglicherweise wird die Datei momentan verwendet.", "Fehler beim Löschen einer Datei", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Private Sub AusDateiHinzufügenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AusDateiHinzufügenToolStripMenuItem.Click
        With New OpenFileDialog
            .Title = "Datei auswählen"
            .Multiselect = True
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                For Each FileName In .FileNames
                    ' A same-named file in the current folder is overwritten without asking.
                    IO.File.Copy(FileName, Pfad & "\" & FileName.Split("\").Last, True)
                    Laden()
                Next
            End If
        End With
    End Sub

    ''' <summary>
    ''' Keyboard shortcuts reuse the menu handlers: Delete and Ctrl+C need a selection, Ctrl+V
    ''' pastes the clipboard's file-drop list, Ctrl+A selects every item.
    ''' </summary>
    Private Sub RessourcenManager1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Delete AndAlso ListView1.SelectedItems.Count > 0 Then
            LöschenToolStripMenuItem_Click(sender, e)
        ElseIf e.Control Then
            If e.KeyCode = Keys.C AndAlso ListView1.SelectedItems.Count > 0 Then
                KopierenToolStripMenuItem_Click(sender, e)
            ElseIf e.KeyCode = Keys.V Then
                AusZwischenablageEinfügenToolStripMenuItem_Click(sender, e)
            ElseIf e.KeyCode = Keys.A Then
                For Each Item As ListViewItem In ListView1.Items
                    Item.Selected = True
                Next
            End If
        ElseIf e.KeyCode = Keys.Escape Then
            ' The first Escape leaves the picture view, releases its pictures and restores the
            ' bars. Escape outside it closes the window.
            If ImageList.Visible Then
                ImageList.Visible = False
                ImageList.Images.ForEach(Sub(Bild) Bild.Dispose())
                ImageList.Images.Clear()
                MenuStrip1.Show()
                StatusStrip1.Show()
            Else
                Me.Close()
            End If
        End If
    End Sub

    Private Sub KopierenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles KopierenToolStripMenuItem.Click
        ' Full paths go on the clipboard as a file-drop list, so other programs and the paste
        ' handler see them as copied files.
        Dim Files As New StringCollection
        For Each Item As ListViewItem In ListView1.SelectedItems
            Files.Add(Pfad & "\" & Item.Text)
        Next
        Clipboard.SetFileDropList(Files)
        ' Reloading marks the just-copied entries green.
        Laden()
    End Sub

    Private Sub AusZwischenablageEinfügenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AusZwischenablageEinfügenToolStripMenuItem.Click
        For Each Item As String In Clipboard.GetFileDropList
            ' A folder is copied with its contents. An entry pasted into its own folder is
            ' already there.
            Dim Ziel As String = Pfad & "\" & Item.Split("\").Last
            If Item = Ziel Then
            ElseIf IO.Directory.Exists(Item) Then
                ' Existing files at the target are overwritten.
                My.Computer.FileSystem.CopyDirectory(Item, Ziel, True)
            Else
                IO.File.Copy(Item, Ziel, True)
            End If
            ' Reloads after each pasted entry so the list follows the disk.
            Laden()
        Next
    End Sub

    Private Sub UnbenennenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UnbenennenToolStripMenuItem.Click
        ' Renames the first selected item; the name dialog starts with its current name and opens
        ' at the window's location.
        If Not ListView1.SelectedItems.Count = 0 Then
            Dim Eingabe As New InPut
            Eingabe.Text = ListView1.SelectedItems(0).Text
            Eingabe.Point = Me.Location
            If Eingabe.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' The new name is taken as typed, in the same folder, so it should keep any
                ' extension the user wants.
                Rename(Pfad & "\" & ListView1.SelectedItems(0).Text, Pfad & "\" & Eingabe.Text)
                Laden()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Full-window picture view, hidden by default; its Images are owned by this form, which
    ''' disposes them before clearing.
    ''' </summary>
    Private WithEvents ImageList As New VTImageList With {.Dock = DockStyle.Fill, .Visible = False}

    Private Sub BilderToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BilderToolStripMenuItem.Click
        ' The pictures of an earlier opening are released before the new ones are loaded.
        ImageList.Images.ForEach(Sub(Bild) Bild.Dispose())
        ImageList.Images.Clear()
        For Each Item As ListViewItem In ListView1.Items
            ' Matching is by the text after the last dot, case-insensitive, e.g. "Foto.JPG" gives
            ' "jpg" and is included; only items already in the list are considered.
            If BilderFormate.Contains(Item.Text.ToLower.Split(".").Last) Then
                ' Image.FromFile keeps the file open until the image is disposed, which is why
                ' Escape and the next opening dispose every picture.
                ImageList.Images.Add(Image.FromFile(Pfad & "\" & Item.Text))
            End If
        Next
        ImageList.Visible = True
        ' The view is brought in front of the list and the bars are hidden so it fills the window;
        ' Escape restores them.
        ImageList.BringToFront()
        MenuStrip1.Hide()
        StatusStrip1.Hide()
    End Sub

    Private Sub ExternAnzeigenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExternAnzeigenToolStripMenuItem.Click
        ' Opens the current folder in the shell's own file browser.
        Process.Start(Pfad)
    End Sub

    Private Sub ListView1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' A right-click shows the file menu's drop-down in place of a context menu.
            DateiToolStripMenuItem.ShowDropDown()
        End If
    End Sub
End Class
