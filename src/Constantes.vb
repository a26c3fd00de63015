''' <summary>
''' Holds shared constants with no logic. The integers come in minimum, maximum or default sets, for
''' example CASHMIN 10 with CASHDEF 50, MINAÑOS 1 to MAXAÑOS 10, and MINSEM 1 to MAXSEM 8. The
''' strings are fixed Spanish labels. The ten Char constants pair upper-case and lower-case accented
''' letters. Because they are Const, their values are fixed at compile time.
''' </summary>
Module Constantes
    Public Const THOR As Integer = 20
    Public Const TVER As Integer = 20
    Public Const TMAXH As Integer = 1260
    Public Const TMAXV As Integer = 720
    Public Const CASHMIN As Integer = 10
    Public Const CASVMIN As Integer = 10
    Public Const CASHDEF As Integer = 50
    Public Const CASVDEF As Integer = 30
    Public Const CERRADO As String = "Cerrado"
    Public Const TOROIDAL As String = "Toroidal"
    Public Const MAXAÑOS As Integer = 10
    Public Const MINAÑOS As Integer = 1
    Public Const MAXSEM As Integer = 8
    Public Const MINSEM As Integer = 1
    Public Const NTIPMAX As Integer = 8
    Public Const MUTAC_NUMERO As String = "Por número de nacimientos"
    Public Const MUTAC_PORC As String = "Por porcentaje de nacimientos"
    Public Const GRATUITA As String = "gratuita"
    Public Const DEPAGO As String = "registrada"
    Public Const CXM As Char = "Ĉ"c
    Public Const CX As Char = "ĉ"c
    Public Const GXM As Char = "Ĝ"c
    Public Const GX As Char = "ĝ"c
    Public Const HXM As Char = "Ĥ"c
    Public Const HX As Char = "ĥ"c
    Public Const JXM As Char = "Ĵ"c
    Public Const JX As Char = "ĵ"c
    Public Const UXM As Char = "Ŭ"c
    Public Const UX As Char = "ŭ"c
End Module
