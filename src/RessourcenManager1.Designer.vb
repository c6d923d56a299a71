<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RessourcenManager1
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RessourcenManager1))
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.RessourcenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HinzufügenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BildZeichnenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AusDateiHinzufügenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AusZwischenablageEinfügenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AktualisierenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RessourcenmanagerSchließenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PfadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HauptordnerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RessourcenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.DokumenteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BilderToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DesktopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.EineEbeneRaufToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DateiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ÖffnenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UnbenennenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KopierenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LöschenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AnsichtToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KleineSymboleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroßeSymboleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BilderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.AufsteigendToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AbsteigendToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ExternAnzeigenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListView1
        '
        Me.ListView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader3, Me.ColumnHeader2})
        Me.ListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView1.LargeImageList = Me.ImageList1
        Me.ListView1.Location = New System.Drawing.Point(0, 24)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.ShowItemToolTips = True
        Me.ListView1.Size = New System.Drawing.Size(677, 425)
        Me.ListView1.SmallImageList = Me.ImageList2
        Me.ListView1.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.ListView1.TabIndex = 41
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Name"
        Me.ColumnHeader1.Width = 300
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Erstelldatum"
        Me.ColumnHeader3.Width = 150
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Größe"
        Me.ColumnHeader2.Width = 150
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(64, 64)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'ImageList2
        '
        Me.ImageList2.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList2.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.White
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RessourcenToolStripMenuItem, Me.PfadToolStripMenuItem, Me.DateiToolStripMenuItem, Me.AnsichtToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(677, 24)
        Me.MenuStrip1.TabIndex = 42
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'RessourcenToolStripMenuItem
        '
        Me.RessourcenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HinzufügenToolStripMenuItem, Me.AktualisierenToolStripMenuItem, Me.RessourcenmanagerSchließenToolStripMenuItem})
        Me.RessourcenToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.White
        Me.RessourcenToolStripMenuItem.Name = "RessourcenToolStripMenuItem"
        Me.RessourcenToolStripMenuItem.Size = New System.Drawing.Size(126, 20)
        Me.RessourcenToolStripMenuItem.Text = "Ressourcenmanager"
        '
        'HinzufügenToolStripMenuItem
        '
        Me.HinzufügenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BildZeichnenToolStripMenuItem, Me.AusDateiHinzufügenToolStripMenuItem, Me.AusZwischenablageEinfügenToolStripMenuItem})
        Me.HinzufügenToolStripMenuItem.Image = Global.VocTrainor.My.Resources.Resources.Hinzufügen
        Me.HinzufügenToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.White
        Me.HinzufügenToolStripMenuItem.Name = "HinzufügenToolStripMenuItem"
        Me.HinzufügenToolStripMenuItem.Size = New System.Drawing.Size(234, 22)
        Me.HinzufügenToolStripMenuItem.Text = "Hinzufügen"
        '
        'BildZeichnenToolStripMenuItem
        '
        Me.BildZeichnenToolStripMenuItem.Image = Global.VocTrainor.My.Resources.Resources.NeuZeichnen
        Me.BildZeichnenToolStripMenuItem.Name = "BildZeichnenToolStripMenuItem"
        Me.BildZeichnenToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.BildZeichnenToolStripMenuItem.Text = "Bild zeichnen"
        '
        'AusDateiHinzufügenToolStripMenuItem
        '
        Me.AusDateiHinzufügenToolStripMenuItem.Image = Global.VocTrainor.My.Resources.Resources.AusDatei
        Me.AusDateiHinzufügenToolStripMenuItem.Name = "AusDateiHinzufügenToolStripMenuItem"
        Me.AusDateiHinzufügenToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.AusDateiHinzufügenToolStripMenuItem.Text = "Aus Datei hinzufügen"
        '
        'AusZwischenablageEinfügenToolStripMenuItem
        '
        Me.AusZwischenablageEinfügenToolStripMenuItem.Image = Global.VocTrainor.My.Resources.Resources.AusDatei
        Me.AusZwischenablageEinfügenToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.White
        Me.AusZwischenablageEinfügenToolStripMenuItem.Name = "AusZwischenablageEinfügenToolStripMenuItem"
        Me.AusZwischenablageEinfügenToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.AusZwischenablageEinfügenToolStripMenuItem.Text = "Aus Zwischenablage einfügen"
        '
        'AktualisierenToolStripMenuItem
        '
        Me.AktualisierenToolStripMenuItem.Image = Global.VocTrainor.My.Resources.Resources.Aktualisieren
        Me.AktualisierenToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.White
        Me.AktualisierenToolStripMenuItem.Name = "AktualisierenToolStripMenuItem"
        Me.AktualisierenToolStripMenuItem.Size = New System.Drawing.Size(234, 22)
        Me.AktualisierenToolStripMenuItem.Text = "Aktualisieren"
        '
        'RessourcenmanagerSchließenToolStripMenuItem
        '
        Me.RessourcenmanagerSchließenToolStripMenuItem.Image = Global.VocTrainor.My.Resources.Resources.Schließen
        Me.RessourcenmanagerSchließenToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.White
        Me.RessourcenmanagerSchließenToolStripMenuItem.Name = "RessourcenmanagerSchließenToolStripMenuItem"
        Me.RessourcenmanagerSchließenToolStripMenuItem.Size = New System.Drawing.Size(234, 22)
        Me.RessourcenmanagerSchließenToolStripMenuItem.Text = "Ressourcenmanager schließen"
        '
        'PfadToolStripMenuItem
        '
        Me.PfadToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HauptordnerToolStripMenuItem, Me.RessourcenToolStripMenuItem1, Me.ToolStripSeparator2, Me.DokumenteToolStripMenuItem, Me.BilderToolStripMenuItem1, Me.DesktopToolStripMenuItem, Me.ToolStripSeparator3, Me.EineEbeneRaufToolStripMenuItem, Me.ExternAnzeigenToolStripMenuItem})
        Me.PfadToolStripMenuItem.Name = "PfadToolStripMenuItem"
        Me.PfadToolStripMenuItem.Size = New System.Drawing.Size(43, 20)
        Me.PfadToolStripMenuItem.Text = "Pfad"
        '
        'HauptordnerToolStripMenuItem
        '
        Me.HauptordnerToolStripMenuItem.Image = Global.VocTrainor.My.Resources.Resources.Icon1
        Me.HauptordnerToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.White
        Me.HauptordnerToolStripMenuItem.Name = "HauptordnerToolStripMenuItem"
        Me.HauptordnerToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.HauptordnerToolStripMenuItem.Text = "Hauptordner"
        '
        'RessourcenToolStripMenuItem1
        '
        Me.RessourcenToolStripMenuItem1.Image = Global.VocTrainor.My.Resources.Resources.Icon1
        Me.RessourcenToolStripMenuItem1.ImageTransparentColor = System.Drawing.Color.White
        Me.RessourcenToolStripMenuItem1.Name = "RessourcenToolStripMenuItem1"
        Me.RessourcenToolStripMenuItem1.Size = New System.Drawing.Size(156, 22)
        Me.RessourcenToolStripMenuItem1.Text = "Ressourcen"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(153, 6)
        '
        'DokumenteToolStripMenuItem
        '
        Me.DokumenteToolStripMenuItem.Image = CType(resources.GetObject("DokumenteToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DokumenteToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.White
        Me.DokumenteToolStripMenuItem.Name = "DokumenteToolStripMenuItem"
        Me.DokumenteToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.DokumenteToolStripMenuItem.Text = "Dokumente"
        '
        'BilderToolStripMenuItem1
        '
        Me.BilderToolStripMenuItem1.Image = CType(resources.GetObject("BilderToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.BilderToolStripMenuItem1.ImageTransparentColor = System.Drawing.Color.White
        Me.BilderToolStripMenuItem1.Name = "BilderToolStripMenuItem1"
        Me.BilderToolStripMenuItem1.Size = New System.Drawing.Size(156, 22)
        Me.BilderToolStripMenuItem1.Text = "Bilder"
        '
        'DesktopToolStripMenuItem
        '
        Me.DesktopToolStripMenuItem.Image = CType(resources.GetObject("DesktopToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DesktopToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.White
        Me.DesktopToolStripMenuItem.Name = "DesktopToolStripMenuItem"
        Me.DesktopToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.DesktopToolStripMenuItem.Text = "Desktop"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(153, 6)
        '
        'EineEbeneRaufToolStripMenuItem
        '
        Me.EineEbeneRaufToolStripMenuItem.Image = Global.VocTrainor.My.Resources.Resources.Ordner
        Me.EineEbeneRaufToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.White
        Me.EineEbeneRaufToolStripMenuItem.Name = "EineEbeneRaufToolStripMenuItem"
        Me.EineEbeneRaufToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.EineEbeneRaufToolStripMenuItem.Text = "Eine Ebene rauf"
        '
        'DateiToolStripMenuItem
        '
        Me.DateiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ÖffnenToolStripMenuItem, Me.UnbenennenToolStripMenuItem, Me.KopierenToolStripMenuItem, Me.LöschenToolStripMenuItem})
        Me.DateiToolStripMenuItem.Enabled = False
        Me.DateiToolStripMenuItem.Name = "DateiToolStripMenuItem"
        Me.DateiToolStripMenuItem.Size = New System.Drawing.Size(46, 20)
        Me.DateiToolStripMenuItem.Text = "Datei"
        '
        'ÖffnenToolStripMenuItem
        '
        Me.ÖffnenToolStripMenuItem.Image = Global.VocTrainor.My.Resources.Resources.Öffnen
        Me.ÖffnenToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.White
        Me.ÖffnenToolStripMenuItem.Name = "ÖffnenToolStripMenuItem"
        Me.ÖffnenToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.ÖffnenToolStripMenuItem.Text = "Öffnen"
        '
        'UnbenennenToolStripMenuItem
        '
        Me.UnbenennenToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.White
        Me.UnbenennenToolStripMenuItem.Name = "UnbenennenToolStripMenuItem"
        Me.UnbenennenToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.UnbenennenToolStripMenuItem.Text = "Unbenennen"
        '
        'KopierenToolStripMenuItem
        '
        Me.KopierenToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.White
        Me.KopierenToolStripMenuItem.Name = "KopierenToolStripMenuItem"
        Me.KopierenToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.KopierenToolStripMenuItem.Text = "Kopieren"
        '
        'LöschenToolStripMenuItem
        '
        Me.LöschenToolStripMenuItem.Image = Global.VocTrainor.My.Resources.Resources.Löschen2
        Me.LöschenToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.White
        Me.LöschenToolStripMenuItem.Name = "LöschenToolStripMenuItem"
        Me.LöschenToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.LöschenToolStripMenuItem.Text = "Löschen"
        '
        'AnsichtToolStripMenuItem
        '
        Me.AnsichtToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DetailsToolStripMenuItem, Me.KleineSymboleToolStripMenuItem, Me.GroßeSymboleToolStripMenuItem, Me.BilderToolStripMenuItem, Me.ToolStripSeparator1, Me.AufsteigendToolStripMenuItem, Me.AbsteigendToolStripMenuItem})
        Me.AnsichtToolStripMenuItem.Name = "AnsichtToolStripMenuItem"
        Me.AnsichtToolStripMenuItem.Size = New System.Drawing.Size(59, 20)
        Me.AnsichtToolStripMenuItem.Text = "Ansicht"
        '
        'DetailsToolStripMenuItem
        '
        Me.DetailsToolStripMenuItem.Checked = True
        Me.DetailsToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.DetailsToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.White
        Me.DetailsToolStripMenuItem.Name = "DetailsToolStripMenuItem"
        Me.DetailsToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.DetailsToolStripMenuItem.Text = "Details"
        '
        'KleineSymboleToolStripMenuItem
        '
        Me.KleineSymboleToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.White
        Me.KleineSymboleToolStripMenuItem.Name = "KleineSymboleToolStripMenuItem"
        Me.KleineSymboleToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.KleineSymboleToolStripMenuItem.Text = "Kleine Symbole"
        '
        'GroßeSymboleToolStripMenuItem
        '
        Me.GroßeSymboleToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.White
        Me.GroßeSymboleToolStripMenuItem.Name = "GroßeSymboleToolStripMenuItem"
        Me.GroßeSymboleToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.GroßeSymboleToolStripMenuItem.Text = "Große Symbole"
        '
        'BilderToolStripMenuItem
        '
        Me.BilderToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.White
        Me.BilderToolStripMenuItem.Name = "BilderToolStripMenuItem"
        Me.BilderToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.BilderToolStripMenuItem.Text = "Bilder"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(152, 6)
        '
        'AufsteigendToolStripMenuItem
        '
        Me.AufsteigendToolStripMenuItem.Checked = True
        Me.AufsteigendToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AufsteigendToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.White
        Me.AufsteigendToolStripMenuItem.Name = "AufsteigendToolStripMenuItem"
        Me.AufsteigendToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.AufsteigendToolStripMenuItem.Text = "Aufsteigend"
        '
        'AbsteigendToolStripMenuItem
        '
        Me.AbsteigendToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.White
        Me.AbsteigendToolStripMenuItem.Name = "AbsteigendToolStripMenuItem"
        Me.AbsteigendToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.AbsteigendToolStripMenuItem.Text = "Absteigend"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.White
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 449)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(677, 22)
        Me.StatusStrip1.TabIndex = 43
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(30, 17)
        Me.ToolStripStatusLabel2.Text = "Lädt"
        '
        'ExternAnzeigenToolStripMenuItem
        '
        Me.ExternAnzeigenToolStripMenuItem.Image = Global.VocTrainor.My.Resources.Resources.Öffnen
        Me.ExternAnzeigenToolStripMenuItem.Name = "ExternAnzeigenToolStripMenuItem"
        Me.ExternAnzeigenToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.ExternAnzeigenToolStripMenuItem.Text = "Extern anzeigen"
        '
        'RessourcenManager1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(677, 471)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "RessourcenManager1"
        Me.Text = "RessourcenManager"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents RessourcenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AnsichtToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DateiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HinzufügenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AktualisierenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RessourcenmanagerSchließenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BildZeichnenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AusDateiHinzufügenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents KleineSymboleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroßeSymboleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BilderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents DetailsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AufsteigendToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AbsteigendToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ÖffnenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LöschenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PfadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HauptordnerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RessourcenToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DokumenteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BilderToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DesktopToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EineEbeneRaufToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KopierenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AusZwischenablageEinfügenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UnbenennenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExternAnzeigenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
