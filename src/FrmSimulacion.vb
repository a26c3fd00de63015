''' <summary>
''' Shows the simulation board. On load the form is sized from the terrain configuration. Each timer
''' tick wipes the Terreno control and repaints Plantas onto it, and closing the form sets Frm to
''' Nothing.
''' </summary>
Public Class FrmSimulacion

    Private Sub FrmSimulacion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' For example, with CasV 10 and Ver 20 the height is 10*20+48 = 248; the width adds 24 to
        ' CasH*Hor in the same way.
        Height = Estructuras.Configuracion.CfgTerr.CasV * Estructuras.Configuracion.CfgTerr.Ver + 48
        Width = Estructuras.Configuracion.CfgTerr.CasH * Estructuras.Configuracion.CfgTerr.Hor + 24

    End Sub

    Private Sub Tempor_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tempor.Tick
        Dim G As Graphics

        G = Terreno.CreateGraphics
        G.Clear(Terreno.BackColor)
        G.Dispose()
        PintarPlantasBolas(Terreno, Estructuras.Configuracion.CfgTerr.Hor, Estructuras.Configuracion.CfgTerr.Ver, Plantas)
    End Sub

    Private Sub FrmSimulacion_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        Frm = Nothing
    End Sub
End Class
