' Shows the PNG images in Form1.Dir\VocTrainor\Bilder and lets the user add, open and delete them.
' Laden rebuilds the list and its image list from the folder, and each handler that adds or
' deletes a file calls it afterwards so the view follows the disk. Open and delete act on the
' first selected item, which the menu's Opening handler and the Delete-key check guard.
Imports System.IO
Public Class Ressourcenmanager
    Private Sub Ressourcenmanager_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Laden()
    End Sub
    Public Sub Laden()
        ' Both collections are cleared first so a repeated call does not append to the previous
        ' listing.
        ListView1.Items.Clear()
        ImageList1.Images.Clear()
        For Each f_e As String In Directory.GetFiles(Form1.Dir & "\VocTrainor\Bilder", "*.png")
            Using fs As New FileStream(f_e, FileMode.Open)
                ImageList1.Images.Add(New Bitmap(fs))
            End Using
            ImageList1.Images.Add(Image.FromFile(f_e.Replace("\", IO.Path.DirectorySeparatorChar)))
            Dim lvi As New ListViewItem
            ' Splitting on both separators keeps only the file name, which later handlers join
            ' back onto the folder path.
            lvi.Text = f_e.Split("\"c, "/"c).Last
            lvi.ImageIndex = ImageList1.Images.Count - 1

            Dim size_creation As New FileInfo(f_e)
            ' Size is shown in KB to one decimal, so 2560 bytes gives 2.5 KB.
            lvi.ToolTipText = "Erstellt: " & size_creation.CreationTime.ToString & vbNewLine & "Größe: " & Math.Round(size_creation.Length / 1024, 1).ToString & " KB"
            ListView1.Items.Add(lvi)
        Next
    End Sub


    Private Sub VtLinkLabel2_Click(sender As Object, e As EventArgs) Handles VtLinkLabel2.Click
        Dim vp As New VokabelPaint
        ' Converts the link label's position inside GroupBox1 to screen coordinates so the drawing
        ' dialog opens just below it.
        vp.Point = Me.PointToScreen(New Point(VtLinkLabel2.Left + GroupBox1.Left, VtLinkLabel2.Top + VtLinkLabel2.Height + GroupBox1.Top))
        If vp.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim i As New InPut
            i.Point = vp.Point
            If i.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The drawing is saved under the entered name plus .png; cancelling the name
                ' prompt discards it.
                vp.Image.Save((Form1.Dir & "\VocTrainor\Bilder\" & i.Text & ".png").Replace("\", IO.Path.DirectorySeparatorChar))
            End If
            Laden()
        End If
    End Sub

    Private Sub VtLinkLabel1_Click(sender As Object, e As EventArgs) Handles VtLinkLabel1.Click
        Dim ofd As New OpenFileDialog
        ofd.Filter = "PNG|*.png"
        If ofd.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' File.Copy without the overwrite flag throws if a file of that name already exists in
            ' the folder.
            File.Copy(ofd.FileName, Form1.Dir & "\VocTrainor\Bilder\" & ofd.FileName.Split("\"c, "/"c).Last)
        End If
        Laden()
    End Sub

    Private Sub ÖffnenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ÖffnenToolStripMenuItem.Click
        Process.Start(Form1.Dir & "\VocTrainor\Bilder\" & ListView1.SelectedItems(0).Text)
    End Sub

    Private Sub ContextMenuStrip1_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        ' Enabling the items only when something is selected keeps SelectedItems(0) in the
        ' handlers from failing on an empty selection.
        If ListView1.SelectedItems.Count > 0 Then
            ÖffnenToolStripMenuItem.Enabled = True
            EntfernenToolStripMenuItem.Enabled = True
        Else
            ÖffnenToolStripMenuItem.Enabled = False
            EntfernenToolStripMenuItem.Enabled = False
        End If
    End Sub

    Private Sub EntfernenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EntfernenToolStripMenuItem.Click
        File.Delete(Form1.Dir & "\VocTrainor\Bilder\" & ListView1.SelectedItems(0).Text)
        Laden()
    End Sub

    Private Sub ListView1_KeyDown(sender As Object, e As KeyEventArgs) Handles ListView1.KeyDown
        If e.KeyCode = Windows.Forms.Keys.Delete Then
            If ListView1.SelectedItems.Count > 0 Then
                EntfernenToolStripMenuItem_Click(sender, e)
            End If
        End If
    End Sub
End Class
