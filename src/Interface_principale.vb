' Declares the main window's form class: a few fields holding shared state, the designer-managed
' Dispose override, and the controls the window is built from. Dispose releases the form's
' component container before handing off to the base Form class. Every control is a WithEvents
' field, so event handlers can bind to it by name.
Imports System.Data.OleDb

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Interface_principale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Public, so other classes can read or replace it; it stays Nothing until an array is
    ''' assigned, so code must check before indexing or reading its Length.
    ''' </summary>
    Public plateformes() As String
    ''' <summary>
    ''' A class-level Dim is Private; this Integer starts at 0 with each new form instance.
    ''' </summary>
    Dim nbre_verif_maj As Integer
    ''' <summary>
    ''' Private String that starts as Nothing rather than an empty string, so comparisons and calls
    ''' on it must allow for that.
    ''' </summary>
    Dim tracker As String
#Region " Code généré par le Concepteur Windows Form "

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally guarantees the base Dispose still runs even if releasing the components
        ' throws.
        Try
            ' disposing is True only on an explicit Dispose call; when False, other managed
            ' objects may already be finalized, so they are not touched.
            If disposing Then
                ' The container can be Nothing when no designer component needed one, hence the
                ' check.
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
        Finally
            ' Lets the Form release its own window handle and child controls.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because the field is declared WithEvents, any method with a Handles clause on it is rewired
    ''' automatically whenever a new control is assigned.
    ''' </summary>
    Friend WithEvents lstv_platform As System.Windows.Forms.ListView
    Friend WithEvents PFName As System.Windows.Forms.ColumnHeader
    Friend WithEvents Type As System.Windows.Forms.ColumnHeader
    Friend WithEvents pays As System.Windows.Forms.ColumnHeader
    Friend WithEvents X As System.Windows.Forms.ColumnHeader
    Friend WithEvents F1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents F2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents F3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents F4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents F5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Helice As System.Windows.Forms.ColumnHeader
    Friend WithEvents TPK As System.Windows.Forms.ColumnHeader
    Friend WithEvents FAI As System.Windows.Forms.ColumnHeader
    Friend WithEvents OPTIONS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents drapeau As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BDD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ajout_pf As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Supprimer_plateforme As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents lbl_status As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lbl_status_barre As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents chx_surf As System.Windows.Forms.CheckBox
    Friend WithEvents chx_subs As System.Windows.Forms.CheckBox
    Friend WithEvents chx_torp As System.Windows.Forms.CheckBox
    Friend WithEvents chx_autr As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents ModifierUnePlateformeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents AProposDeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Aide_ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AProposDePFrequencyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itm_maj_auto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents YhjdtyhjetyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DhyjedtyhjdetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GthsrfhfToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox

#End Region


End Class
