''' <summary>
''' Converts between pixel positions and board cells, and paints the grid and plants onto a
''' PictureBox. CalcularCoorTablero turns a pixel into a zero-based cell: for X 125 with cells 50
''' wide, 125\50-1=1, and the nonzero remainder adds 1, giving column 2. The painting routines draw
''' through PB.CreateGraphics, so their output is lost when the control repaints and must be drawn
''' again. PintarPlantas fills each plant's cell, and PintarPlantasBolas draws a circle one pixel
''' smaller. Both colour a plant with the entry in Tipos whose name matches, so every plant's name
''' must exist there. DevNombre needs Plantas to be non-Nothing and returns "" for an empty cell.
''' </summary>
Module FuncionesTablero
    Public Function CalcularCoorTablero(ByVal XRat As Integer, ByVal YRat As Integer, ByVal PBWidth As Integer, ByVal PBHeig As Integer, ByVal XCas As Integer, ByVal YCas As Integer) As System.Drawing.Point
        Dim Loc As System.Drawing.Point

        'Coordenada de X
        Loc.X = (XRat \ XCas) - 1
        If XRat Mod XCas <> 0 Then Loc.X += 1
        'Coordenada de Y

        Loc.Y = (YRat \ YCas) - 1
        If YRat Mod YCas <> 0 Then Loc.Y += 1

        Return Loc
    End Function
    Public Sub PintarCuadricula(ByRef PB As PictureBox, ByVal XCas As Integer, ByVal YCas As Integer)
        Dim Pincel As New Pen(System.Drawing.Color.Black)
        Dim Objeto As System.Drawing.Graphics
        Dim I As Integer
        Dim NumCasV, NumCasH, CoorEjeX, CoorEjeY As Integer

        Objeto = PB.CreateGraphics

        NumCasV = (PB.Height \ YCas) 'Número de casillas verticales
        NumCasH = (PB.Width \ XCas) 'Número de casillas horizontales

        CoorEjeY = 0
        For I = 0 To NumCasV
            CoorEjeY += YCas
            Objeto.DrawLine(Pincel, 0, CoorEjeY, PB.Width, CoorEjeY)
        Next

        CoorEjeX = 0
        For I = 0 To NumCasH
            CoorEjeX += XCas
            Objeto.DrawLine(Pincel, CoorEjeX, 0, CoorEjeX, PB.Height)
        Next
        Objeto.DrawLine(Pincel, 0, 0, PB.Width, 0)
        Objeto.DrawLine(Pincel, 0, 0, 0, PB.Height)
        Objeto.DrawLine(Pincel, PB.Width, 0, PB.Width - 1, PB.Height - 1)
        Objeto.DrawLine(Pincel, 0, PB.Height, PB.Width - 1, PB.Height - 1)

        Objeto.Dispose()
        Pincel.Dispose()
    End Sub
    Public Sub PintarPlantas(ByRef PB As PictureBox, ByVal XCas As Integer, ByVal YCas As Integer, ByVal Pl() As Estructuras.Planta)
        Dim Objeto As System.Drawing.Graphics
        Dim I As Integer
        Dim CoorPlantX, CoorPlantY As Integer
        Dim Col As System.Drawing.SolidBrush
        Objeto = PB.CreateGraphics
        If Pl Is Nothing = False Then
            For I = 0 To UBound(Pl)
                CoorPlantX = XCas * Pl(I).DActuales.Posicion.X
                CoorPlantY = YCas * Pl(I).DActuales.Posicion.Y
                Col = New System.Drawing.SolidBrush(Tipos(ExtraerIndice(Pl(I).Ident.Nombre, Tipos)).Color)
                Objeto.FillRectangle(Col, CoorPlantX, CoorPlantY, XCas, YCas)
                Col.Dispose()
            Next
        End If
        Objeto.Dispose()
    End Sub
    Public Function DevNombre(ByVal Cas As Point) As String
        Dim I As Integer

        For I = 0 To UBound(Plantas)
            If Cas.X = Plantas(I).DActuales.Posicion.X And _
            Cas.Y = Plantas(I).DActuales.Posicion.Y Then
                Return Plantas(I).Ident.Nombre
            End If
        Next

        Return ""
    End Function
    Public Sub PintarPlantasBolas(ByRef PB As PictureBox, ByVal XCas As Integer, ByVal YCas As Integer, ByVal Pl() As Estructuras.Planta)
        Dim Objeto As System.Drawing.Graphics
        Dim I As Integer
        Dim CoorPlantX, CoorPlantY As Integer
        Dim Col As System.Drawing.SolidBrush
        Objeto = PB.CreateGraphics
        If Pl Is Nothing = False Then
            For I = 0 To UBound(Pl)
                CoorPlantX = XCas * Pl(I).DActuales.Posicion.X
                CoorPlantY = YCas * Pl(I).DActuales.Posicion.Y
                Col = New System.Drawing.SolidBrush(Tipos(ExtraerIndice(Pl(I).Ident.Nombre, Tipos)).Color)
                Objeto.FillEllipse(Col, CoorPlantX, CoorPlantY, XCas - 1, YCas - 1)
                Col.Dispose()
            Next
        End If
        Objeto.Dispose()
    End Sub
End Module
