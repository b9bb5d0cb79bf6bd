Namespace My

    Partial Friend NotInheritable Class MySettings

        ' Sous Mono, un paramètre resté à sa valeur par défaut est enregistré vide : chacun est
        ' réaffecté avant l'enregistrement, pour que le serveur et l'état de la base survivent au
        ' redémarrage.
        Public Overrides Sub Save()
            For Each parametre As Global.System.Configuration.SettingsProperty In Me.Properties
                Me(parametre.Name) = Me(parametre.Name)
            Next
            MyBase.Save()
        End Sub
    End Class
End Namespace
