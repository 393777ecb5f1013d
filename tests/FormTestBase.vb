<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module Programa
    Sub Main()
    End Sub
End Module

''' <summary>
''' Each test runs in the Portuguese culture of the program's users, starts from a copy of the
''' program's configuration file as the test assembly's own, and ends with every form closed.
''' </summary>
Public MustInherit Class FormTestBase
    Implements IDisposable

    Protected Shared ReadOnly ConfigFile As String = AppDomain.CurrentDomain.SetupInformation.ConfigurationFile
    Private ReadOnly cultura As CultureInfo = CultureInfo.CurrentCulture

    Shared Sub New()
        ' Mono's settings provider reads the entry assembly's configuration file, and the test runner
        ' leaves none. Running this assembly's empty Main makes it the entry assembly, so that
        ' My.Settings and GuardaConfig both use the configuration file beside it.
        If Reflection.Assembly.GetEntryAssembly() Is Nothing Then
            AppDomain.CurrentDomain.ExecuteAssembly(GetType(FormTestBase).Assembly.Location)
        End If
    End Sub

    Protected Sub New()
        CultureInfo.CurrentCulture = New CultureInfo("pt-PT")
        File.Copy(GetType(Global.GetNewCodes.GetNewCodes).Assembly.Location & ".config", ConfigFile, True)
        ConfigurationManager.RefreshSection("applicationSettings/GetNewCodes.My.MySettings")
        Settings.Reload()
    End Sub

    Friend Shared ReadOnly Property Forms As Global.GetNewCodes.My.MyProject.MyForms
        Get
            Return Global.GetNewCodes.My.MyProject.Forms
        End Get
    End Property

    Friend Shared ReadOnly Property Settings As Global.GetNewCodes.My.MySettings
        Get
            Return Global.GetNewCodes.My.MySettings.Default
        End Get
    End Property

    ''' <summary>Starts the main window as the program does, with the configuration on disk.</summary>
    Protected Shared Function Arranque() As Global.GetNewCodes.GetNewCodes
        Dim main = Forms.GetNewCodes
        main.Show()
        Return main
    End Function

    Protected Shared Function Aberto(Of T As Form)() As Boolean
        Return Application.OpenForms.OfType(Of T)().Any(Function(f) f.Visible)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Close()
        Next
        CultureInfo.CurrentCulture = cultura
    End Sub
End Class
