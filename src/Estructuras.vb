''' <summary>
''' Declares the value types for the program's data: identity and current age and position of plants
''' and seeds, species, genotype and phenotype records, and general, terrain and mutation settings.
''' Planta and Semilla are built from the smaller structures, and Configuracion groups the three
''' settings records. Because these are structures, assigning one copies its nested values, so
''' editing a copy leaves the source unchanged.
''' </summary>
Module Estructuras
Public Structure DatosActuales
    Public Const NLIN As Integer = 3
    Dim Edad As Integer
    Dim Posicion As Point
End Structure

Public Structure DatosIdentificativos
    Dim Nombre As String
    Dim Color As Color
End Structure

Public Structure Genotipo
    Dim Nombre As String
    Dim Vida As Integer
    Dim NSem As Integer
End Structure

Public Structure Fenotipo
    Dim Nombre As String
    Dim Vida As Integer
    Dim NSem As Integer
End Structure

Public Structure Especie
    Public Const NLIN As Integer = 3
    Dim Nombre As String
    Dim Vida As Integer
    Dim NSem As Integer
    Dim Color As Color
End Structure

Public Structure Planta
    Dim Ident As DatosIdentificativos
    Dim DActuales As DatosActuales
    Dim Fenotipo As Fenotipo
    Dim Genotipo As Genotipo
End Structure

Public Structure Semilla
    Dim Ident As DatosIdentificativos
    Dim DActuales As DatosActuales
    Dim Genotipo As Genotipo
End Structure

Public Structure ConfigGeneral
    Dim Version As String
    Dim Idioma As String
End Structure


Public Structure ConfigTerreno
    Dim CasH As Integer
    Dim CasV As Integer
    Dim OpBordes As String
    Dim Hor As Integer
    Dim Ver As Integer
End Structure

Public Structure ConfMutaciones
    Dim Activadas As Double
    Dim TipoMut As String
    Dim NumMut As Double
    Dim Pletales As Double
    Dim NSemMas As Double
    Dim NSemMenos As Double
    Dim EdadMas As Double
    Dim EdadMenos As Double
End Structure


Public Structure Configuracion
    Dim CfgGeneral As ConfigGeneral
    ''' <summary>
    ''' CfgTerr is Shared, so every Configuracion value reads and writes the same terrain settings,
    ''' while CfgGeneral and CfgMutac belong to each instance.
    ''' </summary>
    Public Shared CfgTerr As ConfigTerreno
    Dim CfgMutac As ConfMutaciones
End Structure


End Module
