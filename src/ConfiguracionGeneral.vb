Module ConfiguracionGeneral
    Public Sub ConfigPorDefecto()
        '---------------------------------------------------------------------------------------
        ' Procedure : ConfigPorDefecto
        ' DateTime  : 12/08/2006 13:56
        ' Purpose   : Esta funcion establece los valores de configuración por defecto
        '---------------------------------------------------------------------------------------
        'Establecemos unos valores por defecto

        With Configuracion.CfgTerr
            ' The default grid is 50 by 30 cells.
            .CasH = 50
            .CasV = 30
            ' Must match a Case in EjecutarModelo exactly. Any other value makes plants produce no
            ' seeds.
            .OpBordes = "Cerrado"
            .Hor = 20
            .Ver = 20
            'Las casillas inicialmente serán de 20 x 20
        End With

        With CfgProg.CfgGeneral
            .Version = "gratuita"
            ' Matches the ESPAÑOL constant used in the language list.
            .Idioma = "Español"
        End With

        With CfgProg.CfgMutac
            .Activadas = 0

            .TipoMut = "Por número de nacimientos"

            .NumMut = 10000
            .Pletales = 50
            .NSemMas = 12.5
            .NSemMenos = 12.5
            .EdadMas = 12.5
            .EdadMenos = 12.5


        End With


    End Sub

End Module
