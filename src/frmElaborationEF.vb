' Declares a Windows Forms form's controls and the private state shared across the class:
' table-name constants, query strings, and a DataSet, DataTable and DataRow holder for each table.
' The holders follow one naming pattern per table, so the query text, loaded set, table and
' current row for the same table can be matched by suffix. The _SOURCE query, set, table and row
' fields have no table-name constant of their own. Every field declared here starts as Nothing or
' False until code assigns it, so anything reading one must check it or assign it first.
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmElaborationEF
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers attach through Handles clauses, and assigning a new control to such
    ''' a field moves those handlers from the old object to the new one.
    ''' </summary>
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel10 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents TableLayoutPanel11 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents picIMG1Notes4 As System.Windows.Forms.PictureBox
    Friend WithEvents picIMG2Notes4 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Context menus and their items are WithEvents fields so their Click handlers can use Handles,
    ''' and a strip appears on a control only after it is assigned to that control's
    ''' ContextMenuStrip property.
    ''' </summary>
    Friend WithEvents cntxtMnuGrillePrincipes As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cntxtGEditer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cntxtGSupprimer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SélectionnerToutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cntxtMnuGrilleNotes As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cntxtMnuTextes As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SélectionnerToutToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CollerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopierToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CouperToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MettreEnSommeilToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RécativerLaSélectionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cntxtMnuImages As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DétacherLimageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblMessageAuxUsers As System.Windows.Forms.Label
    ''' <summary>
    ''' One ToolTip component can serve any number of controls, each given its own text through
    ''' SetToolTip.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnEnregistrerCommeModèle As System.Windows.Forms.Button
    Friend WithEvents tblyPnlTabReference As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tblyPnlTabReferenceGauche As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tblyPnlTabReferenceFroite As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tblyPnliCEffectif As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tblyPnliCActivité As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tblyPnliCTypeSociété As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel8 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tblyPnliCCréation As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tblyPnliCCapital As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel13 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tblyPnliCGauhe As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel9 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tblyPnliCDroite As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tblyPnliCGlobal As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' A TabPage is shown only once it has been added to a TabControl's TabPages collection.
    ''' </summary>
    Friend WithEvents tabPréférences As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel12 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label22 As System.Windows.Forms.Label
    ''' <summary>
    ''' SelectedIndex on a ComboBox is -1 when nothing is chosen, so code reading SelectedItem
    ''' should allow for Nothing.
    ''' </summary>
    Friend WithEvents cmbNombreDécimales As System.Windows.Forms.ComboBox
    Friend WithEvents TableLayoutPanel14 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnEnregistrerPréférences As System.Windows.Forms.Button
    Friend WithEvents Label29 As System.Windows.Forms.Label
    ''' <summary>
    ''' Checked defaults to False, so these options start unticked unless code or the designer sets
    ''' them.
    ''' </summary>
    Friend WithEvents chkMasquerN_1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkMasquerColonneVariation As System.Windows.Forms.CheckBox
    Friend WithEvents TableLayoutPanel15 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents cmbNatureEF As System.Windows.Forms.ComboBox

#Region "Variables Globales"
    'Déclaration de la nouvelle base complète d'EF
    Private NOUVELLE_BASE As Boolean
    'Initialisation des constantes de nom de tables
    Private Const TABLE_000_ID_NOTES As String = "_000_ID_NOTES"
    ''' <summary>
    ''' As Const values, these names are substituted at compile time and cannot change at run time,
    ''' and editing one changes every place in the class that refers to it.
    ''' </summary>
    Private Const TABLE_003_DECLARATIONS As String = "_003_DECLARATIONS"
    Private Const TABLE_001_SOCIETES As String = "_001_SOCIETES"
    Private Const TABLE_007_DECLAR_NOTES As String = "_007_DECLAR_NOTES"
    Private Const TABLE_007_INFOS_COMPLEM As String = "_007_INFOS_COMPLEM"
    Private Const TABLE_007_NOTES_PRINCIP As String = "_007_NOTES_PRINCIP"
    'Nom des requêtes
    Private SQL_000_ID_NOTES As String                                     'Liste des ID des notes complémentaires
    ''' <summary>
    ''' These query strings start as Nothing, and in Visual Basic concatenating Nothing with text
    ''' gives just the text, so building onto an unassigned field raises no error.
    ''' </summary>
    Private SQL_003_DECLARATIONS As String                                 'Liste des exercices
    Private SQL_001_SOCIETES As String                                     'Liste des sociétés
    Private SQL_007_DECLAR_NOTES As String                                 'Liste des textes complémentaires
    Private SQL_007_INFOS_COMPLEM As String                                'Liste des infos complémentaires 
    Private SQL_007_NOTES_PRINCIP As String                                'Liste des notes principales
    ''' <summary>
    ''' The two _SOURCE queries pair with the _SOURCE set, table and row fields below, following the
    ''' same suffix pattern as the other tables.
    ''' </summary>
    Private SQL_007_NOTES_PRINCIP_SOURCE As String                         'Liste des notes principales de la source 
    Private SQL_007_DECLAR_NOTES_SOURCE As String                          'Liste des notes complémantaires de la source

    'Déclaration des conteneurs de dataset
    Private DTS_007_DECLAR_NOTES As DataSet
    ''' <summary>
    ''' A DataSet can hold several tables, and the matching DTT_ field is a separate reference, so
    ''' replacing a DataSet does not update its DTT_ field.
    ''' </summary>
    Private DTS_007_INFOS_COMPLEM As DataSet
    Private DTS_007_NOTES_PRINCIP As DataSet
    Private DTS_000_ID_NOTES As DataSet
    Private DTS_001_SOCIETES As DataSet
    Private DTS_003_DECLARATIONS As DataSet
    Private DTS_007_NOTES_PRINCIP_SOURCE As DataSet
    Private DTS_007_DECLAR_NOTES_SOURCE As DataSet

    'Déclaration des conteneurs de table
    Private DTT_007_DECLAR_NOTES As DataTable
    ''' <summary>
    ''' A DataTable field stays Nothing until assigned, and reading Rows from it before then raises
    ''' NullReferenceException.
    ''' </summary>
    Private DTT_007_INFOS_COMPLEM As DataTable
    Private DTT_007_NOTES_PRINCIP As DataTable
    Private DTT_000_ID_NOTES As DataTable
    Private DTT_001_SOCIETES As DataTable
    Private DTT_003_DECLARATIONS As DataTable
    Private DTT_007_NOTES_PRINCIP_SOURCE As DataTable
    Private DTT_007_DECLAR_NOTES_SOURCE As DataTable

    'Déclaration des conteneurs de ligne
    Private DTR_007_DECLAR_NOTES As DataRow                                                'Recupère une ligne du tableau de current DTT_007_DECLAR_NOTES
    ''' <summary>
    ''' A DataRow belongs to one DataTable, and Rows.Add of a row from another table raises an
    ''' exception, so moving data between tables means copying values or using ImportRow.
    ''' </summary>
    Private DTR_007_INFOS_COMPLEM As DataRow
    Private DTR_007_NOTES_PRINCIP As DataRow
    Private DTR_000_ID_NOTES As DataRow
    Private DTR_001_SOCIETES As DataRow
    Private DTR_003_DECLARATIONS As DataRow
    Private DTR_007_NOTES_PRINCIP_SOURCE As DataRow
    Private DTR_007_DECLAR_NOTES_SOURCE As DataRow

    ' Controles généraux
    Private mouseLocationNotes As DataGridViewCellEventArgs
    ''' <summary>
    ''' DataGridViewCellEventArgs carries RowIndex and ColumnIndex, either of which can be -1 for
    ''' header cells, so code using these saved locations must check for negative indices before
    ''' indexing rows or columns.
    ''' </summary>
    Private mouseLocationPrincipes As DataGridViewCellEventArgs
    ''' <summary>
    ''' Holds a reference to a TextBox, not a copy, so it keeps pointing at the same control object
    ''' until reassigned.
    ''' </summary>
    Private _TEXTBOX_SOURCE_CONTROL As TextBox
    ''' <summary>
    ''' Like the field above, this refers to a live control, and a disposed PictureBox stays
    ''' referenced here until the field is cleared.
    ''' </summary>
    Private _PICTURE_BOX_FOCUS As PictureBox

#End Region

End Class
