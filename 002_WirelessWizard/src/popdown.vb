' Form that keeps one default instance. DefInstance creates the form on first use, or again after
' the previous one was disposed. While DefInstance is building it, the flag makes the constructor
' store that instance. Otherwise the constructor stores only the first instance of the startup
' form. Closing the form disposes it, so the next DefInstance read makes a new one. On load, the
' form and its label both take the Color1 value.
Partial Friend Class popdown
    Inherits System.Windows.Forms.Form

    Private Shared m_vb6FormDefInstance As popdown
    Private Shared m_InitializingDefInstance As Boolean

    Public Shared Property DefInstance() As popdown
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New popdown()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As popdown)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    Public Sub New()
        MyBase.New()
        ' Stores this instance only when no default exists yet, so a later New() never replaces
        ' the current default.
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                ' An empty catch means a failure to read the entry point simply leaves the default
                ' unset.
                Try
                    'For the start-up form, the first instance created is the default instance.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private Sub ReleaseResources(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
        Me.Dispose(True)
    End Sub

    Private Sub popdown_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.BackColor = Color1
        Label1.BackColor = Color1
    End Sub
End Class
