<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LernenWählen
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LernenWählen))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.VtLine2 = New VTLine()
        Me.VtCommandButton2 = New VTCommandButton()
        Me.VtLine1 = New VTLine()
        Me.VtCommandButton3 = New VTCommandButton()
        Me.VtLine3 = New VTLine()
        Me.VtCommandButton1 = New VTCommandButton()
        Me.VtLine4 = New VTLine()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(500, 300)
        Me.Panel1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Light", 9.0!)
        Me.Label1.Location = New System.Drawing.Point(0, 256)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(498, 42)
        Me.Label1.TabIndex = 44
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.VtLine2)
        Me.Panel2.Controls.Add(Me.VtCommandButton2)
        Me.Panel2.Controls.Add(Me.VtLine1)
        Me.Panel2.Controls.Add(Me.VtCommandButton3)
        Me.Panel2.Controls.Add(Me.VtLine3)
        Me.Panel2.Controls.Add(Me.VtCommandButton1)
        Me.Panel2.Controls.Add(Me.VtLine4)
        Me.Panel2.Font = New System.Drawing.Font("Segoe UI", 15.0!)
        Me.Panel2.Location = New System.Drawing.Point(44, 90)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(410, 154)
        Me.Panel2.TabIndex = 43
        '
        'VtLine2
        '
        Me.VtLine2.Dock = System.Windows.Forms.DockStyle.Top
        Me.VtLine2.Location = New System.Drawing.Point(0, 153)
        Me.VtLine2.Name = "VtLine2"
        Me.VtLine2.Size = New System.Drawing.Size(410, 1)
        Me.VtLine2.TabIndex = 40
        Me.VtLine2.Text = "VtLine2"
        '
        'VtCommandButton2
        '
        Me.VtCommandButton2.Beschreibung = "Verwende ein virtuelles Vokabelkärtchen mit deinen Vokabel"
        Me.VtCommandButton2.Dock = System.Windows.Forms.DockStyle.Top
        Me.VtCommandButton2.Font = New System.Drawing.Font("Segoe UI Light", 13.0!)
        Me.VtCommandButton2.Location = New System.Drawing.Point(0, 103)
        Me.VtCommandButton2.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.VtCommandButton2.Name = "VtCommandButton2"
        Me.VtCommandButton2.Size = New System.Drawing.Size(410, 50)
        Me.VtCommandButton2.TabIndex = 5
        Me.VtCommandButton2.Text = "klassisches Vokabelkärtchen"
        '
        'VtLine1
        '
        Me.VtLine1.Dock = System.Windows.Forms.DockStyle.Top
        Me.VtLine1.Location = New System.Drawing.Point(0, 102)
        Me.VtLine1.Name = "VtLine1"
        Me.VtLine1.Size = New System.Drawing.Size(410, 1)
        Me.VtLine1.TabIndex = 39
        Me.VtLine1.Text = "VtLine1"
        '
        'VtCommandButton3
        '
        Me.VtCommandButton3.Beschreibung = "Lerne mithilfe eines spielerischen Memorys"
        Me.VtCommandButton3.Dock = System.Windows.Forms.DockStyle.Top
        Me.VtCommandButton3.Font = New System.Drawing.Font("Segoe UI Light", 13.0!)
        Me.VtCommandButton3.Location = New System.Drawing.Point(0, 52)
        Me.VtCommandButton3.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.VtCommandButton3.Name = "VtCommandButton3"
        Me.VtCommandButton3.Size = New System.Drawing.Size(410, 50)
        Me.VtCommandButton3.TabIndex = 6
        Me.VtCommandButton3.Text = "spielerisches Memory"
        '
        'VtLine3
        '
        Me.VtLine3.Dock = System.Windows.Forms.DockStyle.Top
        Me.VtLine3.Location = New System.Drawing.Point(0, 51)
        Me.VtLine3.Name = "VtLine3"
        Me.VtLine3.Size = New System.Drawing.Size(410, 1)
        Me.VtLine3.TabIndex = 41
        Me.VtLine3.Text = "VtLine3"
        '
        'VtCommandButton1
        '
        Me.VtCommandButton1.Beschreibung = "VocTrainor fragt dich die Vokabel ab"
        Me.VtCommandButton1.Dock = System.Windows.Forms.DockStyle.Top
        Me.VtCommandButton1.Font = New System.Drawing.Font("Segoe UI Light", 13.0!)
        Me.VtCommandButton1.Location = New System.Drawing.Point(0, 1)
        Me.VtCommandButton1.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.VtCommandButton1.Name = "VtCommandButton1"
        Me.VtCommandButton1.Size = New System.Drawing.Size(410, 50)
        Me.VtCommandButton1.TabIndex = 8
        Me.VtCommandButton1.Text = "Abfrage (empfohlen)"
        '
        'VtLine4
        '
        Me.VtLine4.Dock = System.Windows.Forms.DockStyle.Top
        Me.VtLine4.Location = New System.Drawing.Point(0, 0)
        Me.VtLine4.Name = "VtLine4"
        Me.VtLine4.Size = New System.Drawing.Size(410, 1)
        Me.VtLine4.TabIndex = 42
        Me.VtLine4.Text = "VtLine4"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI Light", 20.0!)
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(70, 30)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(94, 37)
        Me.Label3.TabIndex = 37
        Me.Label3.Text = "Lernen"
        '
        'LernenWählen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 28.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(500, 300)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI Light", 15.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LernenWählen"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LernenWählen"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents VtCommandButton1 As VTCommandButton
    Friend WithEvents VtCommandButton2 As VTCommandButton
    Friend WithEvents VtCommandButton3 As VTCommandButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents VtLine4 As VTLine
    Friend WithEvents VtLine3 As VTLine
    Friend WithEvents VtLine2 As VTLine
    Friend WithEvents VtLine1 As VTLine
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
