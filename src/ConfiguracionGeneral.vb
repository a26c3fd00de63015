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
            .CasH = CASHDEF
            .CasV = CASVDEF
            ' Must match a Case in EjecutarModelo exactly. Any other value makes plants produce no
            ' seeds.
            .OpBordes = CERRADO
            .Hor = THOR
            .Ver = TVER
            'Las casillas inicialmente serán de 20 x 20
        End With

        With CfgProg.CfgGeneral
            .Version = "gratuita"
            .Idioma = ESPAÑOL
        End With

        With CfgProg.CfgMutac
            .Activadas = 0

            .TipoMut = MUTAC_NUMERO

            .NumMut = 10000
            .Pletales = 50
            .NSemMas = 12.5
            .NSemMenos = 12.5
            .EdadMas = 12.5
            .EdadMenos = 12.5


        End With


    End Sub

End Module
