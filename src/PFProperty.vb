''' <summary>
''' Adds, edits or deletes one semicolon-separated platform record in pfrequency.csv, depending on
''' the action string the caller sets before the form loads. The load handler adapts the captions to
''' that action and, for an add, fills every text box with "-". The button handler validates the
''' fields, then appends, rewrites or drops a line and closes the form. For edit and delete, pf must
''' hold the selected record with its fields joined by " | ". txb_plateforme must already hold a
''' value when the form loads, because only the add branch resets the boxes.
''' </summary>
Public Class PFProperty
    Public action As String = ""
    Public pf As String = ""

    ''' <summary>
    ''' Runs once when the form is shown, so action must be assigned before Show or ShowDialog; any
    ''' other value leaves the designer captions as they are.
    ''' </summary>
    Private Sub PFProperty_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Select Case action
            Case "add"
                Me.Text = "Ajouter une plateforme"
                Label1.Text = "Complétez les champs de propiétés de la nouvelle plateforme"
                btn_add.Text = "Ajouter"

                ' Remise à zéro des champs vierges
                For Each child_control As Control In Me.Controls
                    ' "-" is the same placeholder the click handler rejects as an unfilled field.
                    If TypeOf child_control Is TextBox Then
                        child_control.Text = "-"
                    End If
                Next

                ' Text boxes inside the group box are not in Me.Controls, so they need their own
                ' pass.
                For Each child_control As Control In GroupBox1.Controls
                    If TypeOf child_control Is TextBox Then
                        child_control.Text = "-"
                    End If
                Next
            Case "edit"
                Label1.Text = "Modifier la plateforme '" + txb_plateforme.Text + "'"
                Me.Text = "Modifier une plateforme"
                btn_add.Text = "Modifier"
            Case "delete"
                Label1.Text = _
                    "Vous êtes sur le point de supprimer la plateforme '" _
                    + txb_plateforme.Text + "'. Cette opération sera irréversible."
                Me.Text = "Supprimer une plateforme"
                btn_add.Text = "Supprimer"
        End Select
    End Sub

    ''' <summary>
    ''' The checks run in order and each failure overwrites MsgBox_select, so when several fail only
    ''' the last message appears: an empty field plus a non-numeric one shows message 2. Validation
    ''' also runs for delete, so a record whose fields fail these checks cannot be deleted through
    ''' this form.
    ''' </summary>
    Private Sub btn_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_add.Click
        Dim t_plfm As String = txb_plateforme.Text
        Dim t_type As String = txb_type.Text
        Dim t_pays As String = txb_pays.Text
        Dim t_f1 As String = txb_F1.Text
        Dim t_f2 As String = Txb_F2.Text
        Dim t_f3 As String = txb_F3.Text
        Dim t_f4 As String = txb_F4.Text
        Dim t_f5 As String = txb_F5.Text
        Dim t_active_int As String = txb_active_int.Text
        Dim t_pale As String = Txb_Pale.Text
        Dim t_tpk As String = txb_tpk.Text
        Dim t_entity As String = txb_entity.Text
        Dim valide As Boolean = True
        Dim MsgBox_select As String = "0"

        ' Only text boxes placed directly on the form are scanned here; those inside GroupBox1 are
        ' not reached by this loop.
        For Each child_control As Control In Me.Controls
            If TypeOf child_control Is TextBox _
                And (child_control.Text = "-" Or child_control.Text = "") Then
                valide = False
                MsgBox_select = "1"
            End If
        Next

        ' All eight numeric fields must pass IsNumeric; "-" fails it, so a placeholder left in any
        ' of them gives message 2.
        If Not IsNumeric(t_f1) Or Not IsNumeric(t_f2) Or Not IsNumeric(t_f3) _
            Or Not IsNumeric(t_f4) Or Not IsNumeric(t_f5) Or Not IsNumeric(t_active_int) _
            Or Not IsNumeric(t_tpk) Or Not IsNumeric(t_pale) Then
            valide = False
            MsgBox_select = "2"
        End If

        ' The comparison is case-sensitive and happens before ToUpper is applied for writing, so
        ' "n" is rejected even though it would be stored uppercased.
        If Not (t_entity = "N" Or t_entity = "S" Or t_entity = "A") Then
            valide = False
            MsgBox_select = "3"
        End If

        If valide = True Then
            ' The database is the one the main window reads, in the current directory; the
            ' writes below go to that same file.
            Dim tab As String() = _
            System.IO.File.ReadAllLines("pfrequency.csv")

            Select Case action
                Case "add"
                    ' True opens in append mode, so the new record becomes the last line, with no
                    ' check against existing lines; the four text fields are uppercased and the
                    ' eight numeric ones are written as typed.
                    Dim MyFileS As New System.IO.StreamWriter("pfrequency.csv", True)
                    MyFileS.WriteLine( _
                         t_plfm.ToUpper + ";" _
                         + t_type.ToUpper + ";" _
                         + t_pays.ToUpper + ";" _
                         + t_entity.ToUpper + ";" _
                         + t_f1 + ";" _
                         + t_f2 + ";" _
                         + t_f3 + ";" _
                         + t_f4 + ";" _
                         + t_f5 + ";" _
                         + t_pale + ";" _
                         + t_tpk + ";" _
                         + t_active_int)
                    MyFileS.Flush()
                    MyFileS.Close()
                    MyFileS.Dispose()
                    Me.Close()
                Case "edit"
                    Dim arr As ArrayList = New ArrayList

                    For i = 0 To tab.Length - 1
                        arr.Add(tab(i))
                    Next

                    For i As Integer = 0 To arr.Count - 1
                        Dim split1 As String() = Split(arr.Item(i), ";")
                        ' pf is split on " | " while file lines are split on ";"; both must yield
                        ' at least three fields. For example, pf "X | Y | Z" matches any line
                        ' whose first field is X and third field is Z, whatever its second field.
                        Dim split2 As String() = Split(pf, " | ")

                        If split1(0) = split2(0) And split1(2) = split2(2) Then
                            ' RemoveAt followed by Insert at the same index keeps the edited
                            ' record in its original position in the file.
                            arr.RemoveAt(i)
                            arr.Insert(i, _
                                       t_plfm.ToUpper + ";" _
                                       + t_type.ToUpper + ";" _
                                       + t_pays.ToUpper + ";" _
                                       + t_entity.ToUpper + ";" _
                                       + t_f1 + ";" _
                                       + t_f2 + ";" _
                                       + t_f3 + ";" _
                                       + t_f4 + ";" _
                                       + t_f5 + ";" _
                                       + t_pale + ";" _
                                       + t_tpk + ";" _
                                       + t_active_int)
                            ' False truncates the file, and every line in arr is rewritten, so the
                            ' whole file is replaced even though one line changed.
                            Dim MyFileS2 = New System.IO.StreamWriter("pfrequency.csv", False)
                            For j As Integer = 0 To arr.Count - 1
                                MyFileS2.WriteLine(arr(j))
                            Next
                            MyFileS2.Flush()
                            MyFileS2.Close()
                            MyFileS2.Dispose()
                            ' Only the first matching line is edited; if none matches, the file is
                            ' left untouched and the form still closes.
                            Exit For
                        End If
                    Next

                    Me.Close()
                Case "delete"
                    Dim arr As ArrayList = New ArrayList

                    For i = 0 To tab.Length - 1
                        arr.Add(tab(i))
                    Next

                    For i As Integer = 0 To arr.Count - 1
                        Dim split1 As String() = Split(arr.Item(i), ";")
                        Dim split2 As String() = Split(pf, " | ")

                        If split1(0) = split2(0) And split1(2) = split2(2) Then
                            ' After RemoveAt the list is one shorter than the loop bound fixed at
                            ' entry, so leaving the loop right after the rewrite keeps i from
                            ' indexing past the end.
                            arr.RemoveAt(i)
                            Dim MyFileS2 = New System.IO.StreamWriter("pfrequency.csv", False)
                            For j As Integer = 0 To arr.Count - 1
                                MyFileS2.WriteLine(arr(j))
                            Next
                            MyFileS2.Flush()
                            MyFileS2.Close()
                            MyFileS2.Dispose()
                            Exit For
                        End If
                    Next

                    Me.Close()
            End Select
        Else
            ' Every message says the platform was not added, also when editing or deleting; the
            ' form stays open so the fields can be corrected.
            Select Case MsgBox_select
                Case "1"
                    MsgBox("Des champs ne sont pas remplis." + vbCrLf _
                        + "La plateforme n'a pas été ajoutée.")
                Case "2"
                    MsgBox("Les fréquences de la plateforme doivent " _
                           + "être au format numérique." + vbCrLf _
                           + "La plateforme n'a pas été ajoutée.")
                Case "3"
                    MsgBox("L'entité de la plateforme doit être représentée par une" _
                           + " lettre majuscule." + vbCrLf + "N : Surface" + vbCrLf _
                           + "S : Sous-marin" + vbCrLf + "A : Arme" + vbCrLf _
                           + "La plateforme n'a pas été ajoutée.")
            End Select
        End If
    End Sub

    Private Sub btn_quit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_quit.Click
        Me.Close()
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        ' Aide is used through its default instance; disposing it after ShowDialog returns means
        ' the next click gets a fresh instance, which is why req is set again each time.
        Aide.WebBrowser1.Visible = True
        Aide.req = "aide_flag"
        Aide.ShowDialog()
        Aide.Dispose()
    End Sub
End Class
