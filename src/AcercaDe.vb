' Shows an about dialog and keeps one shared default form. When the dialog loads, it fills two
' link labels with web addresses. It also fills two text labels: one with the executable's
' assembly version and one with the version string in CfgProg.CfgGeneral. Clicking a link opens
' that link's data through the shell, and the button closes the form. DefInstance creates a form
' when none is stored or the stored one is disposed; the constructor registers itself as the
' default while the getter's flag is set, or when this class declares the assembly entry point.
Partial Friend Class AcercaDe

    Private Shared m_vb6FormDefInstance As AcercaDe
    Private Shared m_InitializingDefInstance As Boolean
    Public Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            ' The flag is True only between the getter's two assignments, so forms created
            ' elsewhere become the default only through the entry-point check.
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                ' Any exception from the entry-point lookup, such as EntryPoint being Nothing, is
                ' swallowed and no default is registered.
                Try
                    'Para el proyecto de inicio VB6 original, la clase que contiene el método Main 
                    '  siempre se crea automáticamente y se asigna a la variable m_vb6FormDefInstance
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If

                Catch
                End Try
            End If
        End If
        'Llamada requerida por el Diseñador de Windows Forms
        InitializeComponent()
    End Sub

    Public Shared Property DefInstance() As AcercaDe
        Get
            ' Replacing a disposed form keeps the getter from returning a closed instance.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New AcercaDe()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As AcercaDe)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    Private Sub BotonCerrar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BotonCerrar.Click
        Me.Close()
    End Sub


    Private Sub AcercaDe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim DirSiveace As String
        EtVinculo.Links.Clear()
        ' Only 17 characters starting at character 13 of the label text are clickable.
        EtVinculo.Links.Add(13, 17, "http://www.plantasoft.example")
        DirSiveace = "http://www.plantasoft.example/proyecto.htm"
        EtVinSiveace.Links.Clear()
        ' The clickable range is the address's length from position 0, not the label text's
        ' length.
        EtVinSiveace.Links.Add(0, _
        Len(DirSiveace), DirSiveace)
        EtVersion.Text = "Versión: " + System.Reflection.AssemblyName.GetAssemblyName(System.Windows.Forms.Application.ExecutablePath).Version.ToString()
        EtAutorizacion.Text = "Versión " & CfgProg.CfgGeneral.Version
    End Sub


    Private Sub EtVinculo_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles EtVinculo.LinkClicked
        ' LinkData is the address stored in AcercaDe_Load, passed to the shell to open.
        System.Diagnostics.Process.Start(e.Link.LinkData.ToString)
    End Sub

    Private Sub EtVinSiveace_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles EtVinSiveace.LinkClicked
        System.Diagnostics.Process.Start(e.Link.LinkData.ToString)
    End Sub

End Class
