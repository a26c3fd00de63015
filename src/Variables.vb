''' <summary>
''' Declares the global state that the modules and forms share: the configuration, the species,
''' colours, plants and seeds arrays, string and integer working values, the simulation form and a
''' running flag. PPColocar starts as an empty array with upper bound -1, so loops up to UBound skip
''' it, and ExtraerIndice on it returns -1. Each TiposyNumPorColocar entry records, per type name,
''' how many to place and how many have been placed.
''' </summary>
Module Variables
    Public CfgProg As Estructuras.Configuracion
    Public Tipos() As Estructuras.Especie
    Public Colores() As Color
    Public Plantas() As Estructuras.Planta
    Public Semillas() As Estructuras.Semilla
    Public TipOpTYN As String
    Public NomEs As String
    Public NumP As Integer
    Public TipOpFEE As String
    Public RutaLog As String = ""
    Public RutaCoG As String
    Public Frm As FrmSimulacion
    Public EnEjecucion As Boolean = False

    Public PPColocar(-1) As TiposyNumPorColocar

    Structure TiposyNumPorColocar
        Dim NomTipo As String
        Dim PorPoner As Integer
        Dim Puestas As Integer
        Const NLIN As Integer = 2
    End Structure

End Module
