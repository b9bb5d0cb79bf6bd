Imports System.Reflection
Imports System.Linq

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test runs in the program's folder on a fresh copy of the database, with the settings at
''' their defaults, and drives the forms through their own events.
''' </summary>
Public MustInherit Class Banc
    Implements IDisposable

    Protected ReadOnly dossier As String = Path.GetDirectoryName(GetType(Interface_principale).Assembly.Location)

    ''' <summary>The first error raised inside a dialog or an event loop; the test fails with it.</summary>
    Private Shared erreur As Exception

    Protected Sub New()
        erreur = Nothing
        AddHandler Application.ThreadException, AddressOf Intercepter
        File.Copy(Path.Combine(dossier, "base", "pfrequency.csv"), Path.Combine(dossier, "pfrequency.csv"), True)
        Environment.CurrentDirectory = dossier
        Global.PFrequency_v4T.My.MySettings.Default.Reset()
    End Sub

    ''' <summary>The program's My.Forms and My.Settings, which it keeps as Friend.</summary>
    Protected Shared ReadOnly Property Formulaires As Object
        Get
            Return Global.PFrequency_v4T.My.MyProject.Forms
        End Get
    End Property

    Protected Shared ReadOnly Property Reglages As Object
        Get
            Return Global.PFrequency_v4T.My.MySettings.Default
        End Get
    End Property

    ''' <summary>The main form as the program creates it: MyApplication.OnCreateMainForm, then shown.</summary>
    Protected Function Demarrer() As Interface_principale
        Dim app As Object = Global.PFrequency_v4T.My.MyProject.Application
        app.GetType().GetMethod("OnCreateMainForm", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(app, Nothing)
        Dim f As Interface_principale = CType(app.GetType().GetProperty("MainForm", BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(app), Interface_principale)
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>Makes another folder, with a copy of the database, the working directory; returns it.</summary>
    Protected Function Ailleurs() As String
        Dim autre = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "pfrequency-ailleurs")).FullName
        File.Copy(Path.Combine(dossier, "pfrequency.csv"), Path.Combine(autre, "pfrequency.csv"), True)
        Environment.CurrentDirectory = autre
        Return autre
    End Function

    ''' <summary>Raises a control's event as Windows Forms does, through its protected On method.</summary>
    Protected Shared Sub Declencher(controle As Object, evenement As String, args As EventArgs)
        controle.GetType().GetMethod("On" & evenement, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public,
                                     Nothing, New Type() {args.GetType()}, Nothing).Invoke(controle, New Object() {args})
    End Sub

    Protected Shared Function Noms(f As Interface_principale) As List(Of String)
        Return (From it As ListViewItem In f.lstv_platform.Items Select it.Text).ToList()
    End Function

    ''' <summary>Runs the action once the dialog is shown, then closes it if the action left it open.</summary>
    Protected Shared Sub AuPremierAffichage(dialogue As Form, action As Action)
        Dim gestionnaire As EventHandler = Nothing
        gestionnaire = Sub()
                           RemoveHandler dialogue.Shown, gestionnaire
                           Try
                               action()
                           Catch ex As Exception
                               erreur = If(erreur, ex)
                           Finally
                               If dialogue.Visible Then dialogue.Close()
                           End Try
                       End Sub
        AddHandler dialogue.Shown, gestionnaire
    End Sub

    ''' <summary>Runs the action and closes the message box that it opens; returns the message, or Nothing.</summary>
    Protected Shared Function MessageDe(action As Action) As String
        Dim texte As String = Nothing
        Dim minuteur As New Timer With {.Interval = 50}
        AddHandler minuteur.Tick, Sub()
                                      For Each boite In Application.OpenForms.Cast(Of Form)().Where(Function(b) b.GetType().Name = "MessageBoxForm").ToList()
                                          texte = CStr(boite.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(boite))
                                          boite.Close()
                                      Next
                                  End Sub
        minuteur.Start()
        action()
        minuteur.Dispose()
        Return texte
    End Function

    Private Shared Sub Intercepter(sender As Object, e As Threading.ThreadExceptionEventArgs)
        erreur = If(erreur, e.Exception)
    End Sub

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        RemoveHandler Application.ThreadException, AddressOf Intercepter
        With Global.PFrequency_v4T.My.MyProject.Forms
            .PFProperty = Nothing
            .Aide = Nothing
            .APropos = Nothing
            .Manuel = Nothing
        End With
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
        If erreur IsNot Nothing Then Throw New Exception("Erreur dans un dialogue", erreur)
    End Sub
End Class
