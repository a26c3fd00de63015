''' <summary>
''' Saves a simulation to a single text file and reads it back, one value per line, in blocks that
''' each begin with a marker line. GrabarSimulacion deletes any existing file and then appends the
''' species, board plants, seeds and plants-to-place sections in that order, stopping at the first
''' writer that fails. Each Leer function opens the file and scans all of it on its own, keeping
''' only the blocks whose marker matches, so the readers rely on each block's line count rather than
''' on section order. LeerSimulacion fills the Variables arrays from those readers. GrabarCabecPobl
''' and GrabarLineaPobl append tab-separated rows to a separate population file.
''' </summary>
Module FuncionesFicheros

    ''' <summary>Separadores de bloques para el fichero</summary>
    Public Const CSEPESP As String = "*****"
    ''' <summary>
    ''' Markers are matched as whole lines while a reader scans for blocks, so a value line in
    ''' another section that equals one of these strings would be read as the start of a block.
    ''' </summary>
    Public Const CSEPPLA As String = "PPPPP"
    Public Const CSEPSEM As String = "SSSSS"
    Public Const CSEPPPC As String = "CCCCC"

    ''' <summary>Graba las especies a un fichero</summary>
    ''' <param name="Ruta">Ruta del fichero a grabar</param>
    Function GrabarEspecies(ByVal Ruta As String, ByVal Tip() As Estructuras.Especie) As Boolean
        Dim Aux As String
        On Error GoTo Salida

        Dim DatoSalida As System.IO.StreamWriter
        Dim I As Integer, J As Integer

        ' AppendText creates the file when it is missing and otherwise writes at its end, which is
        ' how the sections written by the later calls follow this one.
        DatoSalida = System.IO.File.AppendText(Ruta)

        ' An empty array has UBound -1, so no block is written; a Nothing array raises an error
        ' and the function returns False.
        For I = 0 To UBound(Tip)
            DatoSalida.WriteLine(CSEPESP)
            'almacena la matriz tipos de semilla.
            For J = 0 To 3
                Select Case J
                    Case 0
                        Aux = Tip(I).Nombre
                    Case 1
                        Aux = Tip(I).Vida
                    Case 2
                        Aux = Tip(I).NSem
                    Case 3
                        Aux = Tip(I).Color.Name
                End Select
                DatoSalida.WriteLine(Aux)
            Next
        Next
        DatoSalida.Close()
        On Error GoTo 0
        Return True

Salida:
        ' DatoSalida is still Nothing only when AppendText itself failed, in which case there is
        ' no writer to close.
        If DatoSalida IsNot Nothing Then DatoSalida.Close()
        GrabarEspecies = False
    End Function
    Function GrabarSimulacion(ByVal Ruta As String, ByVal Pl() As Estructuras.Planta, ByVal Se() As Estructuras.Semilla, ByVal Tip() As Estructuras.Especie, ByVal PP() As Variables.TiposyNumPorColocar) As Boolean
        Dim Retorno As Boolean
        Dim Txt As String

        ' Every block is appended, so a file chosen to be replaced is emptied first.
        If IO.File.Exists(Ruta) Then IO.File.Delete(Ruta)
        ' Each later section is written only if the previous writer returned True; on a failure
        ' the sections already appended stay in the file.
        Retorno = GrabarEspecies(Ruta, Tip)
        If Retorno Then
            Retorno = GrabarPlantaViva(Ruta, Pl)
            If Retorno Then
                Retorno = GrabarSemilla(Ruta, Se)
                If Retorno Then
                    Retorno = GrabarPPColocar(Ruta, PP)
                    If Retorno Then Return True
                    Txt = "Error al guardar las plantas colocadas inicialmente"
                Else
                    Txt = "Error al guardar las semillas"
                End If
            Else
                Txt = "Error al guardar las plantas del tablero"
            End If
        Else
            Txt = "Error al guardar las especies de plantas"
        End If

        ' Txt names the first section that failed; after the message is shown the result is False,
        ' the same value the function has when nothing else was assigned.
        If Not Retorno Then If MsgBox(Txt, MsgBoxStyle.Critical) = MsgBoxResult.Ok Then GrabarSimulacion = False

    End Function
    ''' <summary>
    ''' Writes the marker, then Ident.Nombre, the age, and position X and Y, which are the four
    ''' lines LeerPlantaViva reads back.
    ''' </summary>
    Function GrabarPlantaViva(ByVal Ruta As String, ByVal Pl() As Estructuras.Planta) As Boolean
        Dim Aux As String
        On Error GoTo Salida

        Dim DatoSalida As System.IO.StreamWriter
        Dim I As Integer, J As Integer

        DatoSalida = System.IO.File.AppendText(Ruta)

        For I = 0 To UBound(Pl)
            DatoSalida.WriteLine(CSEPPLA)
            'almacena la matriz de planta viva
            For J = 0 To 3
                Select Case J
                    Case 0
                        Aux = Pl(I).Ident.Nombre
                    Case 1
                        Aux = Pl(I).DActuales.Edad
                    Case 2
                        Aux = Pl(I).DActuales.Posicion.X
                    Case 3
                        Aux = Pl(I).DActuales.Posicion.Y
                End Select
                DatoSalida.WriteLine(Aux)
            Next
        Next
        DatoSalida.Close()
        On Error GoTo 0
        Return True

Salida:
        If DatoSalida IsNot Nothing Then DatoSalida.Close()
        GrabarPlantaViva = False
    End Function
    Function GrabarSemilla(ByVal Ruta As String, ByVal Se() As Estructuras.Semilla) As Boolean
        Dim Aux As String
        On Error GoTo Salida

        Dim DatoSalida As System.IO.StreamWriter
        Dim I As Integer, J As Integer

        DatoSalida = System.IO.File.AppendText(Ruta)

        For I = 0 To UBound(Se)
            DatoSalida.WriteLine(CSEPSEM)
            'almacena la matriz de semillas
            For J = 0 To 3
                ' J runs to 3 but only cases 0 to 2 set Aux, so for J = 3 the Y value is written a
                ' second time; LeerSemilla reads four lines after the marker and does nothing with
                ' the fourth, keeping both sides in step.
                Select Case J
                    Case 0
                        Aux = Se(I).Ident.Nombre
                    Case 1
                        Aux = Se(I).DActuales.Posicion.X
                    Case 2
                        Aux = Se(I).DActuales.Posicion.Y
                End Select
                DatoSalida.WriteLine(Aux)
            Next
        Next
        DatoSalida.Close()
        On Error GoTo 0
        Return True

Salida:
        If DatoSalida IsNot Nothing Then DatoSalida.Close()
        GrabarSemilla = False
    End Function

    ''' <summary>
    ''' Each block holds NomTipo, PorPoner and Puestas on three lines after the marker, which
    ''' matches the three lines LeerPPColocar reads.
    ''' </summary>
    Function GrabarPPColocar(ByVal Ruta As String, ByVal PP() As Variables.TiposyNumPorColocar) As Boolean
        Dim Aux As String
        On Error GoTo Salida

        Dim DatoSalida As System.IO.StreamWriter
        Dim I As Integer, J As Integer

        DatoSalida = System.IO.File.AppendText(Ruta)

        For I = 0 To UBound(PP)
            DatoSalida.WriteLine(CSEPPPC)
            'almacena la matriz de plantas por poner
            For J = 0 To 2
                Select Case J
                    Case 0
                        Aux = PP(I).NomTipo
                    Case 1
                        Aux = PP(I).PorPoner
                    Case 2
                        Aux = PP(I).Puestas
                End Select
                DatoSalida.WriteLine(Aux)
            Next
        Next
        DatoSalida.Close()
        On Error GoTo 0
        Return True

Salida:
        If DatoSalida IsNot Nothing Then DatoSalida.Close()
        GrabarPPColocar = False
    End Function


    ''' <summary>Graba una linea con los datos de la poblacion en el fichero indicado</summary>
    ''' <param name="Nums">Matriz con el número de plantas y semillas por año</param>
    ''' <param name="Anno">Año a grabar en el fichero</param>
    ''' <param name="Ruta">Ruta del fichero que almacena los datos de la poblacion</param>
    ''' <returns>Devuelve FALSE en caso de ocurrir algún error</returns>
    ''' <remarks>Graba los datos del año indicado al fichero de poblacion</remarks>
    Function GrabarLineaPobl(ByVal Nums() As String, ByVal Anno As Integer, ByVal Ruta As String) As Boolean
        On Error GoTo Salida

        Dim DatoSalida As System.IO.StreamWriter
        Dim Txt As String
        Dim I As Integer

        DatoSalida = System.IO.File.AppendText(Ruta)
        ' The year starts the row and each Nums entry follows after a tab; Anno 4 with Nums
        ' {"10","3"} gives 4, 10 and 3 separated by tabs.
        Txt = Anno
        For I = 0 To UBound(Nums)
            Txt = Txt & Chr(9) & (Nums(I))
        Next
        DatoSalida.WriteLine(Txt)
        DatoSalida.Close()
        On Error GoTo 0
        Return True

Salida:
        If DatoSalida IsNot Nothing Then DatoSalida.Close()
        Return (False)
    End Function

    ''' <summary>Crea la cabecera del fichero de poblacion</summary>
    ''' <param name="Noms">Matriz con el nombre de los tipos de plantas o semillas</param>
    ''' <param name="Ruta">Ruta del fichero de poblacion</param>
    ''' <returns>Devuelve FALSE en caso de error</returns>
    Function GrabarCabecPobl(ByVal Noms() As String, ByVal Ruta As String) As Boolean
        On Error GoTo Salida

        Dim DatoSalida As System.IO.StreamWriter
        Dim Txt As String
        Dim I As Integer

        DatoSalida = System.IO.File.AppendText(Ruta)
        Txt = "Año"
        ' With Noms {"A","B"} the header becomes Año, A, B and TOTAL separated by tabs, so a data
        ' row from GrabarLineaPobl lines up when it carries one value per name plus one for the
        ' total.
        For I = 0 To UBound(Noms)
            Txt = Txt & Chr(9) & (Noms(I))
        Next
        Txt = Txt & Chr(9) & "TOTAL"
        DatoSalida.WriteLine(Txt)
        DatoSalida.Close()
        On Error GoTo 0
        Return True

Salida:
        If DatoSalida IsNot Nothing Then DatoSalida.Close()
        Return (False)
    End Function
    ''' <summary>
    ''' Returns an empty array when the file contains no species blocks, or Nothing if opening or
    ''' reading fails.
    ''' </summary>
    Function LeerEspecies(ByVal Ruta As String) As Estructuras.Especie()
        Dim X() As Estructuras.Especie = {}
        Dim Aux As String
        On Error GoTo Salida

        Dim Dato As System.IO.TextReader
        Dim DatC As Integer
        Dim Ptr As Integer

        Dato = System.IO.File.OpenText(Ruta)
        Aux = ""
        Do
            ' ReadLine returns Nothing at the end of the file, which VB compares as equal to "",
            ' so the loop ends there; it also ends at any empty line, including an empty last
            ' field of a block.
            Aux = Dato.ReadLine
            If Aux = CSEPESP Then
                'almacena la matriz de especies.
                Ptr = UBound(X) : ReDim Preserve X(Ptr + 1)
                For DatC = 0 To 3
                    Aux = Dato.ReadLine
                    Select Case DatC
                        Case 0
                            X(Ptr + 1).Nombre = Aux
                        Case 1
                            X(Ptr + 1).Vida = Aux
                        Case 2
                            X(Ptr + 1).NSem = Aux
                        Case 3
                            ' The color is rebuilt from the name that GrabarEspecies wrote with
                            ' Color.Name.
                            X(Ptr + 1).Color = System.Drawing.Color.FromName(Aux)
                    End Select
                Next
            End If
        Loop Until Aux = ""
        Dato.Close()
        On Error GoTo 0
        Return X

Salida:
        If Dato IsNot Nothing Then Dato.Close()
        Return (Nothing)
    End Function

    Function LeerPlantaViva(ByVal Ruta As String) As Estructuras.Planta()
        Dim X() As Estructuras.Planta = {}
        Dim Aux As String
        Dim PosX As Integer
        On Error GoTo Salida

        Dim Dato As System.IO.TextReader
        Dim DatC As Integer
        Dim Ptr As Integer

        Dato = System.IO.File.OpenText(Ruta)
        Aux = ""
        Do
            Aux = Dato.ReadLine
            If Aux = CSEPPLA Then
                'almacena la matriz de plantas
                Ptr = UBound(X) : ReDim Preserve X(Ptr + 1)
                For DatC = 0 To 3
                    Aux = Dato.ReadLine
                    Select Case DatC
                        Case 0
                            X(Ptr + 1).Ident.Nombre = Aux
                        Case 1
                            X(Ptr + 1).DActuales.Edad = Aux
                        Case 2
                            ' PosX holds the X coordinate until the next line supplies Y, so the
                            ' values 7 and then 12 give Point(7, 12).
                            PosX = Aux
                        Case 3
                            X(Ptr + 1).DActuales.Posicion = New System.Drawing.Point(PosX, Aux)
                    End Select
                Next
            End If
        Loop Until Aux = ""
        Dato.Close()
        On Error GoTo 0
        Return X

Salida:
        If Dato IsNot Nothing Then Dato.Close()
        Return (Nothing)
    End Function
    Function LeerSemilla(ByVal Ruta As String) As Estructuras.Semilla()
        Dim X() As Estructuras.Semilla = {}
        Dim Aux As String
        Dim PosX As Integer
        On Error GoTo Salida

        Dim Dato As System.IO.TextReader
        Dim DatC As Integer
        Dim Ptr As Integer

        Dato = System.IO.File.OpenText(Ruta)
        Aux = ""
        Do
            Aux = Dato.ReadLine
            If Aux = CSEPSEM Then
                'almacena la matriz de semillas
                Ptr = UBound(X) : ReDim Preserve X(Ptr + 1)
                For DatC = 0 To 3
                    Aux = Dato.ReadLine
                    Select Case DatC
                        Case 0
                            X(Ptr + 1).Ident.Nombre = Aux
                        Case 1
                            ' As in LeerPlantaViva, X is kept in PosX and combined with the
                            ' following line into the seed's position.
                            PosX = Aux
                        Case 2
                            X(Ptr + 1).DActuales.Posicion = New System.Drawing.Point(PosX, Aux)
                    End Select
                Next
            End If
        Loop Until Aux = ""
        Dato.Close()
        On Error GoTo 0
        Return X

Salida:
        If Dato IsNot Nothing Then Dato.Close()
        Return (Nothing)
    End Function
    Function LeerPPColocar(ByVal Ruta As String) As Variables.TiposyNumPorColocar()
        Dim X() As Variables.TiposyNumPorColocar = {}
        Dim Aux As String
        On Error GoTo Salida

        Dim Dato As System.IO.TextReader
        Dim DatC As Integer
        Dim Ptr As Integer

        Dato = System.IO.File.OpenText(Ruta)
        Aux = ""
        Do
            Aux = Dato.ReadLine
            ' Only blocks with the plants-to-place marker are taken, and the species, plant and
            ' seed blocks are passed over line by line.
            If Aux = CSEPPPC Then
                'almacena la matriz de plantas por poner
                Ptr = UBound(X) : ReDim Preserve X(Ptr + 1)
                For DatC = 0 To 2
                    Aux = Dato.ReadLine
                    Select Case DatC
                        Case 0
                            X(Ptr + 1).NomTipo = Aux
                        Case 1
                            X(Ptr + 1).PorPoner = Aux
                        Case 2
                            X(Ptr + 1).Puestas = Aux
                    End Select
                Next
            End If
        Loop Until Aux = ""
        Dato.Close()
        On Error GoTo 0
        Return X

Salida:
        If Dato IsNot Nothing Then Dato.Close()
        Return (Nothing)
    End Function
    Sub LeerSimulacion(ByVal Ruta As String)

        ' Each reader opens and scans the file itself, so it is read four times; a reader that
        ' fails puts Nothing in its Variables array while the others are still assigned.
        Variables.Tipos = LeerEspecies(Ruta)
        Variables.Plantas = LeerPlantaViva(Ruta)
        Variables.Semillas = LeerSemilla(Ruta)
        Variables.PPColocar = LeerPPColocar(Ruta)
    End Sub


End Module
