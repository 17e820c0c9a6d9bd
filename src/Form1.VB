Public Class Form1

    'Se declaran e inicializan las variables, que seran modificadas en eventos distintos
    Dim alto As Integer = Rnd() * 3 - 5 * Rnd() + 3
    Dim lato As Integer = Rnd() * 3 - 5
    Dim p1 As Integer = 0
    Dim p2 As Integer = 0

    'pulsaciones para mover barras
    Private Sub Form1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Debug.Print(e.KeyChar)

        'Se mueve la barra izquierda, siempre arriba
        If e.KeyChar = "W" Or e.KeyChar = "w" Then g1.Top = g1.Top - 8
        'abajo
        If e.KeyChar = "S" Or e.KeyChar = "s" Then g1.Top = g1.Top + 8


        'Se mueve la barra derecha, siempre arriba
        If e.KeyChar = "O" Or e.KeyChar = "o" Then g2.Top = g2.Top - 8
        'abajo
        If e.KeyChar = "L" Or e.KeyChar = "l" Then g2.Top = g2.Top + 8

    End Sub

    'Si ambas barras alcanzan los limites se detienen
    Private Sub g1_LocationChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles g1.LocationChanged
        If g1.Top < 17 Then
            g1.Top = 17
        ElseIf g1.Top > 390 Then
            g1.Top = 390
        End If

    End Sub

    Private Sub g2_LocationChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles g2.LocationChanged
        If g2.Top < 17 Then
            g2.Top = 17
        ElseIf g2.Top > 390 Then
            g2.Top = 390
        End If
    End Sub

    'Funcionamiento del temporizador
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        'Punto choca techo, se invierte el vector.
        If pelota.Top < 17 Then
            alto = -alto
        ElseIf pelota.Top > 470 Then  'Punto choca suelo se invierte el vector
            alto = -alto
        ElseIf ((pelota.Left >= 797) And (pelota.Top >= g2.Top - 10) And (pelota.Top <= g2.Top + g2.Height)) And (pelota.Left < 802) Then 'Rebota en la barra derecha g2 y se invierte su vector.
            lato = -lato

        ElseIf ((pelota.Left <= 46) And (pelota.Top >= g1.Top - 10) And (pelota.Top <= g1.Top + g1.Height)) And (pelota.Left > 40) Then 'Rebota en la barra izquierda g1 y se invierte su vector.
            lato = -lato

        ElseIf pelota.Left < 13 Then  'Punto choca d.iz. tablero, se vuelve al centro y suma 1 jugador derecha.
            pelota.Location = New Point(400, 200)
            p2 = p2 + 1
            Label2.Text = p2

        ElseIf pelota.Left > 824 Then
            pelota.Location = New Point(400, 200)
            p1 = p1 + 1      'Punto choca der. tablero, se vuelve al centro y suma 1 al jugador izquierda.
            Label1.Text = p1

        End If
        'Punto no choca con nada, sigue.
        pelota.Top = pelota.Top + alto
        pelota.Left = pelota.Left + lato

    End Sub
End Class
