''' <summary>
''' Holds search, splitting, random and rounding helpers over the shared structure arrays. Each
''' ExtraerIndice overload scans linearly and returns the first matching index, or -1 when there is
''' no match or the array is Nothing; the colour overload compares Color.ToString text, so it
''' matches on the colour's name. CasOcupada does the same cell scan but returns a Boolean. NumAleat
''' returns an integer from Mini to Maxi inclusive because Rnd is below 1: for 1 and 6, Rnd 0.99
''' gives Int(6.94)=6. Redondea4D computes CInt(Num*10000)/10000, so 1.23456 becomes 1.2346. When
''' Num*10000 falls outside Integer range (beyond about ±214748), CInt throws OverflowException.
''' </summary>
Module FuncionesGenerales
    Public Function ExtraerIndice(ByVal Nombre As String, ByVal Matriz() As Estructuras.Especie) As Integer
        Dim I As Integer

        If Matriz Is Nothing = False Then
            For I = 0 To UBound(Matriz)
                If Matriz(I).Nombre = Nombre Then Return I
            Next
            Return -1
        End If
        Return -1
    End Function
    Public Function ExtraerIndice(ByVal Col As System.Drawing.Color, ByVal Matriz() As Estructuras.Especie) As Integer
        Dim I As Integer

        If Matriz Is Nothing = False Then
            For I = 0 To UBound(Matriz)
                If Matriz(I).Color.ToString = Col.ToString Then Return I
            Next
            Return -1
        End If
        Return -1
    End Function
    Public Function ExtraerIndice(ByVal Nombre As String, ByVal Matriz() As Variables.TiposyNumPorColocar) As Integer
        Dim I As Integer
        If Matriz Is Nothing = False Then
            For I = 0 To UBound(Matriz)
                If Matriz(I).NomTipo = Nombre Then Return I
            Next
            Return -1
        Else
            Return -1
        End If
    End Function
    Public Function ExtraerIndice(ByVal Pos As Point, ByVal Mat() As Estructuras.Semilla) As Integer
        Dim cont As Integer

        If Mat Is Nothing = False Then
            For cont = 0 To UBound(Mat)
                If Mat(cont).DActuales.Posicion.X = Pos.X And Mat(cont).DActuales.Posicion.Y = Pos.Y Then
                    Return cont
                End If
            Next
            Return -1
        End If
        Return -1
    End Function
    ''' <summary>
    ''' Splits on "#", with no "#" kept. Empty pieces stay Nothing: "" gives one Nothing element,
    ''' and "a#" gives {"a", Nothing}. NumSeparadores is Short, so more than 32767 separators
    ''' overflow.
    ''' </summary>
    Public Function DivideCad(ByVal Cad As String) As String()
        Dim Partes() As String
        Dim NumSeparadores As Short
        Dim i As Short
        Dim Letra As String
        ReDim Partes(0)
        For i = 1 To Len(Cad)
            Letra = Mid(Cad, i, 1)
            If Letra = "#" Then
                NumSeparadores = NumSeparadores + 1
                ReDim Preserve Partes(NumSeparadores)
            Else
                Partes(NumSeparadores) += Letra
            End If
        Next
        Return Partes
    End Function
    Public Function CasOcupada(ByVal Cas As System.Drawing.Point, ByVal Mat() As Estructuras.Planta) As Boolean
        Dim cont As Integer

        If Mat Is Nothing = False Then
            For cont = 0 To UBound(Mat)
                If Mat(cont).DActuales.Posicion.X = Cas.X And Mat(cont).DActuales.Posicion.Y = Cas.Y Then
                    Return True
                End If
            Next
            Return False
        End If
        Return False
    End Function
    Public Function CasOcupada(ByVal Cas As System.Drawing.Point, ByVal Mat() As Estructuras.Semilla) As Boolean
        Dim cont As Integer

        If Mat Is Nothing = False Then
            For cont = 0 To UBound(Mat)
                If Mat(cont).DActuales.Posicion.X = Cas.X And Mat(cont).DActuales.Posicion.Y = Cas.Y Then
                    Return True
                End If
            Next
            Return False
        End If
        Return False
    End Function
    Public Function NumAleat(ByVal Mini As Integer, ByVal Maxi As Integer) As Integer
        Return Int((Maxi - Mini + 1) * Rnd() + Mini)
    End Function
    Public Function Redondea4Dold(ByVal Num As Double) As String
        Dim Decimales As String
        Dim General As String
        Dim NumFinal As Double
        Dim NumN As String

        ' Always five decimals, so the last digit is the fifth one and the rest keeps four.
        Decimales = Format(CInt(Num * 100000) / 100000, "0.00000")
        General = Right(Decimales, 1)
        NumN = Left(Decimales, Len(Decimales) - 1)

        If CInt(General) > 4 Then
            NumFinal = CDbl(NumN) + 0.0001
        Else
            NumFinal = CDbl(NumN)
        End If

        Return NumFinal
    End Function
    Public Function Redondea4D(ByVal Num As Double) As String
        Redondea4D = CInt(Num * 10000) / 10000
    End Function
End Module
