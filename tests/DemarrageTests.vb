''' <summary>
''' Starts the main form on a fresh copy of the database and checks that its list, unit count,
''' database version label and title all come from the file's lines.
''' </summary>
Public Class DemarrageTests
    Inherits Banc

    <Fact>
    Public Sub La_fenetre_principale_liste_la_base_et_sa_version()
        Dim f = Demarrer()
        Dim lignes = File.ReadAllLines(Path.Combine(dossier, "pfrequency.csv"))
        Assert.Equal(lignes.Select(Function(l) l.Split(";"c)(0)), Noms(f))
        Assert.Equal("Unités (" & lignes.Length & ")", f.PFName.Text)
        Assert.EndsWith("Base de données:2026.12", f.lbl_ver_bdd.Text)
        Assert.Equal("PFrequency - Build 1", f.Text)
    End Sub
End Class
