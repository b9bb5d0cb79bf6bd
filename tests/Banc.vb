Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test runs in the program's folder on a fresh copy of the database, with the settings at
''' their defaults, and drives the forms through their own events.
''' </summary>
Public MustInherit Class Banc
    Implements IDisposable

    Protected ReadOnly dossier As String = Path.GetDirectoryName(GetType(Interface_principale).Assembly.Location)

    Protected Sub New()
        File.Copy(Path.Combine(dossier, "base", "pfrequency.csv"), Path.Combine(dossier, "pfrequency.csv"), True)
        Environment.CurrentDirectory = dossier
        Global.PFrequency_v4T.My.MySettings.Default.Reset()
    End Sub

    ''' <summary>The main form as the program creates it: MyApplication.OnCreateMainForm, then shown.</summary>
    Protected Function Demarrer() As Interface_principale
        Dim app As Object = Global.PFrequency_v4T.My.MyProject.Application
        app.GetType().GetMethod("OnCreateMainForm", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(app, Nothing)
        Dim f As Interface_principale = CType(app.GetType().GetProperty("MainForm", BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(app), Interface_principale)
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>Raises a control's event as Windows Forms does, through its protected On method.</summary>
    Protected Shared Sub Declencher(controle As Object, evenement As String, args As EventArgs)
        controle.GetType().GetMethod("On" & evenement, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public,
                                     Nothing, New Type() {args.GetType()}, Nothing).Invoke(controle, New Object() {args})
    End Sub

    Protected Shared Function Noms(f As Interface_principale) As List(Of String)
        Return (From it As ListViewItem In f.lstv_platform.Items Select it.Text).ToList()
    End Function

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
    End Sub
End Class
