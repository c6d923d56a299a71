<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fremdzeichen
    Inherits VocTrainor.DialogForm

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
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.VtVerticalTabControl1 = New VocTrainor.VTVerticalTabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.VtVerticalTabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(332, 215)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Abbrechen"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Enabled = False
        Me.Button2.Location = New System.Drawing.Point(413, 215)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "OK"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'VtVerticalTabControl1
        '
        Me.VtVerticalTabControl1.Alignment = System.Windows.Forms.TabAlignment.Left
        Me.VtVerticalTabControl1.Controls.Add(Me.TabPage1)
        Me.VtVerticalTabControl1.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.VtVerticalTabControl1.Hintergrund = Nothing
        Me.VtVerticalTabControl1.ItemSize = New System.Drawing.Size(30, 100)
        Me.VtVerticalTabControl1.Location = New System.Drawing.Point(1, 11)
        Me.VtVerticalTabControl1.Multiline = True
        Me.VtVerticalTabControl1.Name = "VtVerticalTabControl1"
        Me.VtVerticalTabControl1.SelectedIndex = 0
        Me.VtVerticalTabControl1.Size = New System.Drawing.Size(498, 198)
        Me.VtVerticalTabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.VtVerticalTabControl1.TabIndex = 37
        '
        'TabPage1
        '
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.AutoScrollMargin = New System.Drawing.Size(10, 10)
        Me.TabPage1.Location = New System.Drawing.Point(104, 4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(390, 190)
        Me.TabPage1.TabIndex = 1
        Me.TabPage1.Text = "Alle"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(93, 208)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(233, 33)
        Me.Label1.TabIndex = 38
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(12, 215)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 39
        Me.Button3.Text = "Bearbeiten"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Fremdzeichen
        '
        Me.AcceptButton = Me.Button2
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(500, 250)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.VtVerticalTabControl1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.KeyPreview = True
        Me.Name = "Fremdzeichen"
        Me.Text = "Fremdzeichen"
        Me.VtVerticalTabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents VtVerticalTabControl1 As VocTrainor.VTVerticalTabControl
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Button3 As System.Windows.Forms.Button
End Class
