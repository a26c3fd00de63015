'---------------------------------------------------------------------------------------
' Module    : ConfiguraIdiomas
' DateTime  : 19/08/2006 09:25
' Purpose   : Guarda los idiomas que hay instalados en el ordenador
'
'---------------------------------------------------------------------------------------
'
Module ConfiguraIdiomas
    Public Const RUTAINILENG As String = "Idiomas.ini"
    Public Const ESPAÑOL As String = "Español"
    Public Const INGLES As String = "Inglés"
    Public Const ESPERANTO As String = "Esperanto"
    ''' <summary>
    ''' Each INI line is a name, "#", then one of these codes, as in "Español#A#C".
    ''' </summary>
    Public Const ACTUALCOMP As String = "A#C" 'Cadena de un idioma actual completo
    Public Const ACTUALPARCIAL As String = "A#P" 'Cadena de un idioma actual parcial
    Public Const OTROCOMP As String = "O#C" 'Cadena de un idioma correcto completo
    Public Const OTROPARCIAL As String = "O#P" 'Cadena de un idioma correcto parcial

    Structure Idiomas
        Dim Nombre As String
        Dim Actual As Boolean
        Dim Completo As Boolean
        Dim Comentarios As String
        Dim RefCult As String ' Referencia CultureInfo
    End Structure

    Public Function GenerarINIIdiomas() As Boolean


        'Esta función sirve para generar el fichero INI de los idiomas. 
        'Genera ese fichero por defecto
        'Finalmente, si no ha habido problemas, devuelve verdadero

        'Vemos la ruta de ese archivo que se crea
        Dim RutINILeng As String
        ' The file lives beside the executable.
        RutINILeng = Application.StartupPath & "\" & RUTAINILENG
        On Error GoTo ProblemsGenIni
        Dim OutputCfg As IO.StreamWriter

        'Los idiomas que ya están traducidos.
        OutputCfg = IO.File.AppendText(RutINILeng)
        OutputCfg.WriteLine(ESPAÑOL & "#" & ACTUALCOMP)
        OutputCfg.WriteLine(INGLES & "#" & OTROPARCIAL)
        OutputCfg.Write(ESPERANTO & "#" & OTROPARCIAL)


        OutputCfg.Close()
        On Error GoTo 0

        Return True

ProblemsGenIni:
        ' On any error the writer is closed if it was opened, and False is returned.
        If OutputCfg IsNot Nothing Then OutputCfg.Close()
        Return False


    End Function
    Public Function LeerINIIdiomas() As Idiomas()
        'Esta función se encarga de leer la configuración de idiomas.
        Dim Idioms(-1) As Idiomas 'Array idiomas que temporalmente tiene los idiomas leídos


        'Vemos la ruta de configuración general, en ella encontramos los idiomas
        Dim RutCfg As String
        RutCfg = Application.StartupPath & "\" & RUTAINILENG
        On Error GoTo ProblemsrConfiguraVer
        Dim InputCfg As IO.TextReader
        Dim CadCfg As String, vCad() As String
        Dim N As Integer 'Líneas del IG
        InputCfg = IO.File.OpenText(RutCfg)
        CadCfg = ""
        Do
            CadCfg = InputCfg.ReadLine
            ' VB's = treats Nothing as equal to "", so this ends the loop both at end of file and
            ' at the first blank line. Lines after a blank line are ignored.
            If CadCfg = "" Then Exit Do

            vCad = DivideCad(CadCfg)
            N = UBound(Idioms) + 1
            ReDim Preserve Idioms(N)
            ' A new element starts with Actual and Completo set to False, and they stay so if no
            ' case below matches.
            With Idioms(N)
                .Nombre = vCad(0)
                Select Case vCad(1)
                    Case "A" 'Actual. Pone al idioma actual como activo
                        .Actual = True
                    Case "O" 'Otro. Pone al idioma como no activo
                        .Actual = False
                End Select
                Select Case vCad(2)
                    Case "C" 'Completado. Es un idioma traducido completamente
                        .Completo = True
                    Case "P"
                        .Completo = False
                End Select

                ' Only the three known names get comments and a culture reference. Other names
                ' leave both as Nothing.
                Select Case .Nombre
                    Case ESPAÑOL
                        .Comentarios = "Idioma original del programa"
                        .RefCult = "es"
                    Case INGLES
                        .Comentarios = "Partially translated. Help in spanish"
                        .RefCult = "en"
                    Case ESPERANTO
                        .Comentarios = "Ne tute tradukata. Helpo en la hispana"
                        .RefCult = "af"
                End Select
            End With
        Loop While CadCfg <> ""

        InputCfg.Close()
        On Error GoTo 0
        Return Idioms
ProblemsrConfiguraVer:
        If InputCfg IsNot Nothing Then InputCfg.Close()
        ' Any error, including a missing file, gives Nothing rather than a partial list, so
        ' callers must test for Nothing.
        Return Nothing

    End Function
End Module
