''' <summary>
''' Fills the shared Tipos and Colores arrays declared in Variables, and translates colour names
''' both ways. TiposDefecto uses ReDim without Preserve, so it replaces whatever Tipos held with
''' exactly two entries: "Anual" (Vida 1, NSem 2, black) and "Bianual" (Vida 2, NSem 2, red).
''' ColoresSistema likewise rebuilds Colores as eight colours at indices 0 to 7. TraducirNomColorSis
''' maps those eight English Color names to Spanish, and DesTraducirNomColorSis reverses the
''' mapping. Any other name falls through the Select, so the function returns Nothing.
''' </summary>
Module DatosDefecto
    Public Sub TiposDefecto()
        Dim cont As Integer
        ReDim Tipos(1)

        cont = 0
        With Tipos(cont)
            .Nombre = "Anual"
            .Vida = 1
            .NSem = 2
            .Color = Color.Black
        End With

        cont += 1
        With Tipos(cont)
            .Nombre = "Bianual"
            .Vida = 2
            .NSem = 2
            .Color = Color.Red
        End With
    End Sub
    Public Sub ColoresSistema()
        ReDim Colores(7)

        Colores(0) = Color.Black
        Colores(1) = Color.Red
        Colores(2) = Color.Blue
        Colores(3) = Color.Yellow
        Colores(4) = Color.Orange
        Colores(5) = Color.Brown
        Colores(6) = Color.Violet
        Colores(7) = Color.Green
    End Sub
    Public Function TraducirNomColorSis(ByVal Name As String) As String
        Select Case Name
            Case "Black"
                Return "Negro"
            Case "Red"
                Return "Rojo"
            Case "Blue"
                Return "Azul"
            Case "Yellow"
                Return "Amarillo"
            Case "Orange"
                Return "Naranja"
            Case "Brown"
                Return "Marrón"
            Case "Violet"
                Return "Violeta"
            Case "Green"
                Return "Verde"
        End Select
    End Function
    Public Function DesTraducirNomColorSis(ByVal Nombre As String) As String
        Select Case Nombre
            Case "Negro"
                Return "Black"
            Case "Rojo"
                Return "Red"
            Case "Azul"
                Return "Blue"
            Case "Amarillo"
                Return "Yellow"
            Case "Naranja"
                Return "Orange"
            Case "Marrón"
                Return "Brown"
            Case "Violeta"
                Return "Violet"
            Case "Verde"
                Return "Green"
        End Select
    End Function
End Module
