Imports BrileVan.QUANELOR_SHARED_CLASS
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource

Partial Public Class frmElaborationEF
    Inherits System.Windows.Forms.Form

    ''**************************************************************************************************
    ''******************************   PARTIE PRINCIPALE DES ELEMENTS DE CETTE FENETRE *****************
    ''**************************************************************************************************

    ''*******************************************************************************
    ''**************** EVENEMENTS RELATIFS AUX ETATS FINANCIERS *********************
    ''*******************************************************************************
    ''Méthode pour ouvrir les états financiers
    Private Sub btnApercuEF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApercuEF.Click
        ' Closing first makes the next access create a new preview, whose Load reads the
        ' declaration id assigned below. The text box value is passed on exactly as typed.
        frmEtatFin.Close()
        frmEtatFin.DECLARATION_ID = txtNumDéclar.Text

        ' Show is modeless, so this window stays usable while the preview is open.
        frmEtatFin.Show()
    End Sub

    ''***********************************************************
    ''**         GESTION DES CLICK DROIT SUR LA GRILLE NOTE ET PRINCIPE   **
    ''***********************************************************
    ''' <summary>
    ''' Holds the cell event args from the last cell the pointer entered in the notes grid, kept for
    ''' the right-click menu. Nothing is cleared when the pointer leaves the grid, so the stored
    ''' cell can be stale. It stays Nothing until the first enter. Header cells also raise this
    ''' event, with a row or column index of -1.
    ''' </summary>
    Private Sub dtgvNotes_CellMouseEnter(ByVal sender As Object, ByVal location As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgvNotes.CellMouseEnter
        mouseLocationNotes = location
    End Sub
    ''' <summary>
    ''' Same rule as the notes grid: the last cell entered wins, header cells can give an index of
    ''' -1, and the value stays Nothing until the pointer first enters a cell.
    ''' </summary>
    Private Sub dtgvListePrincipes_CellMouseEnter(ByVal sender As Object, ByVal location As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgvListePrincipes.CellMouseEnter
        mouseLocationPrincipes = location
    End Sub

End Class
