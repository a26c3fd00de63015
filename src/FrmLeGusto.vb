''' <summary>
''' Gives three link labels their target addresses when the form loads, and opens the address stored
''' in a clicked link through the operating system. Two labels share the registration address and
''' one holds the official page; the click handlers depend on Load having stored each address as
''' link data.
''' </summary>
Public Class FrmLeGusto
    Private Sub FrmLeGusto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Enlaces As String
        Dim EnlaceOficial As String

        ' Dirección del enlace
        Enlaces = "http://www.softwarehouse.example/siveace/index.php?var=registrar.htm"
        ' Each link starts at character 0 and covers as many label characters as the address has,
        ' with the address itself stored as LinkData.
        EtPatro.Links.Add(0, Len(Enlaces), Enlaces)
        EtRegis.Links.Add(0, Len(Enlaces), Enlaces)

        EnlaceOficial = "http://www.softwarehouse.example/siveace.htm"
        EtPagOficial.Links.Add(0, Len(EnlaceOficial), EnlaceOficial)
    End Sub

    Private Sub BotonCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotonCerrar.Click
        Me.Close()
    End Sub

    Private Sub EtPatro_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles EtPatro.LinkClicked
        ' Reads the address stored at load and passes it to Process.Start to open it.
        System.Diagnostics.Process.Start(e.Link.LinkData.ToString())
    End Sub

    Private Sub EtRegis_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles EtRegis.LinkClicked
        System.Diagnostics.Process.Start(e.Link.LinkData.ToString())
    End Sub

    Private Sub EtPagOficial_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles EtPagOficial.LinkClicked
        System.Diagnostics.Process.Start(e.Link.LinkData.ToString())
    End Sub
End Class
