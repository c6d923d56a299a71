''' <summary>
''' Ring aus richtigen (Wert1) und falschen (Wert2) Antworten, gezeichnet von CreatePieChart.
''' </summary>
Public Class VTPieChart
    Inherits Control

    Public Property Wert1 As Integer = 0
    Public Property Wert2 As Integer = 0

    Public Sub New()
        Me.Size = New Size(50, 50)
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        e.Graphics.DrawImage(CreatePieChart(Wert1, Wert2, Size, BackColor), 0, 0)
    End Sub
End Class
