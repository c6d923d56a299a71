Public Class Diagramm
    Inherits System.Windows.Forms.Form 'Diagramm leitet sich von der Klasse Form ab.

    Public Sub New()
        MyBase.New()

        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        'Fügen Sie Initialisierungen nach dem Aufruf von InitializeComponent() hinzu

    End Sub

    ''' <summary>
    ''' Zahl1 auf welcher die Walenzverteilung vorgenommen werden soll
    ''' </summary>
    ''' <remarks></remarks>
    Public Property Wert1() As Integer

    ''' <summary>
    ''' Zahl2 auf welcher die Walenzverteilung vorgenommen werden soll
    ''' </summary>
    ''' <remarks></remarks>
    Public Property Wert2() As Integer

    ''' <summary>
    ''' Höchster Punkt welchen das Objekt beim Animieren erreichen darf
    ''' </summary>
    ''' <remarks></remarks>
    Dim HighestJump As Integer = 200

    Private Sub Diagramm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Size = New Size(200, 200)
    End Sub 'Diagramm_Load

    Private Sub Diagramm_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Dim g As Graphics = e.Graphics
        g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        ' BackColor equals TransparencyKey, so any pixels drawn in it show through.
        g.DrawImage(Module1.CreatePieChart(Wert1, Wert2, New Size(Me.Width - 10, Me.Height - 10), Me.BackColor), 5, 5)

    End Sub

    ''' <summary>
    ''' Falls by one hundredth of the working-area height per tick, e.g. 10 px on a 1000 px area. At
    ''' the bottom it hands over to Timer3 to bounce up. Once HighestJump is below 50, it fades out
    ''' instead.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        If Me.Bottom < My.Computer.Screen.WorkingArea.Height And HighestJump > 30 Then 'Solange das Formular noch nach unten rutschen kann -> nach unben schieben
            Me.Top = Me.Top + My.Computer.Screen.WorkingArea.Height / 100
            Me.Left = Me.Left + 3
        ElseIf HighestJump < 50 Then
            Me.Opacity = Me.Opacity - 0.01 'Opacity reduzieren -> Ausblendeeffekt
            Me.Top = Me.Top + 3
            Me.Left = Me.Left + 3
            If Me.Opacity = 0 Then 'Forloop stoppen wenn magische Zahl erreicht ist
                Timer2.Stop()
                Me.Close()
            End If
        Else
            Timer2.Stop()
            Timer3.Start()
        End If
    End Sub

    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        If Me.Bottom > My.Computer.Screen.WorkingArea.Height - HighestJump Then 'Solange das Formular noch nach unten rutschen kann -> nach unben schieben
            ' Rise step per tick, e.g. (1000 - 200) / 100 = 8 px.
            Me.Top = Me.Top - ((My.Computer.Screen.WorkingArea.Height - HighestJump) / 100)
            Me.Left = Me.Left + 3
        Else
            ' Each bounce is 50 px lower: 200, 150, 100, 50, then 0, which makes Timer2 fade out.
            HighestJump -= 50
            Timer3.Stop()
            Timer2.Start()
        End If
    End Sub

    ''' <summary>
    ''' Runs alongside Timer2 from the start and fades in from the designer's 0.01 to 0.8.
    ''' </summary>
    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        Me.Opacity += 0.01
        If Me.Opacity >= 0.8 Then Timer4.Stop()
    End Sub

End Class
