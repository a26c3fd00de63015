' Lists the languages read by ConfiguraIdiomas.LeerINIIdiomas in a combo box. Choosing one
' switches the thread's UI culture, stores the language name in CfgProg.CfgGeneral.Idioma and
' opens a new instance of this form.
Option Strict On
Option Explicit On 
Imports System.Threading
Imports System.Globalization
Imports System
Imports System.Resources
Imports System.Windows
Imports System.Windows.Forms

Partial Public Class FrmElegirIdiomas

    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Filled on Load in the same order as the combo items, so a combo index selects the matching
    ''' entry.
    ''' </summary>
    Dim Idiomas() As ConfiguraIdiomas.Idiomas

#Region "Opciones del Formulario"

    Private Sub FrmElegirIdiomas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer, idx As Integer = 0
        Idiomas = ConfiguraIdiomas.LeerINIIdiomas()
        For i = 0 To UBound(Idiomas) Step 1
            Me.CmbIdiomas.Items.Add(Idiomas(i).Nombre)
            If Idiomas(i).Actual Then
                idx = i
            End If
        Next i

    End Sub

    Private Sub CmbIdiomas_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbIdiomas.SelectedIndexChanged
        Dim idx As Integer = Me.CmbIdiomas.SelectedIndex
        Try
            ' The False argument ignores the user's Windows overrides for this culture.
            System.Threading.Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo(Idiomas(idx).RefCult, False)
        Catch
            ' If RefCult is not a valid culture name, the UI culture falls back to the invariant
            ' culture.
            System.Threading.Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo("", False)
        End Try
        CfgProg.CfgGeneral.Idioma = Idiomas(idx).Nombre
        ' The new instance is created after the culture change, while this instance stays open.
        Dim Frm As New FrmElegirIdiomas
        Frm.Show()
    End Sub

    Private Sub BtnContinuar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnContinuar.Click
        Me.Close()
    End Sub

#End Region


End Class
