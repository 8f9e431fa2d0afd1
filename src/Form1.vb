Imports System.Math
Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers bind to these items with a Handles clause. Assigning a new object
    ''' to one of these fields moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents MENU_000 As System.Windows.Forms.MenuStrip
    Friend WithEvents FichierToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CréerUnParcoursToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OuvrirUnParcoursToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EnregistrerUnParcoursToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnregistrerUnParcoursSousToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FermerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ImprimerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents QuitterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AProposToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A file dialog keeps FileName between calls to ShowDialog. ShowDialog returns
    ''' DialogResult.Cancel when the user closes it without choosing.
    ''' </summary>
    Friend WithEvents FILEDIALOG_OPEN As System.Windows.Forms.OpenFileDialog
    Friend WithEvents FILEDIALOG_SAVE As System.Windows.Forms.SaveFileDialog

#Region "Initialisation des Variables"

    ' Inclusion des Fichiers VB, Gestion du logiciel
    Dim CREATION As CREATION
    ''' <summary>
    ''' Dim at class level makes these fields Private, so other classes cannot reach them through
    ''' the form. Each field has the same name as its type. Inside this class the name refers to the
    ''' field, which is Nothing until an instance is assigned.
    ''' </summary>
    Dim INTERACT As INTERACT
    Dim DATABASE As DATABASE
    Dim AFFICHAGE As AFFICHAGE
    Dim CIBLAGE As CIBLAGE

    ' Initilisation des paramètres fixes

    Public Const MARGE As Integer = 6

    ' Initialisations des variables et des données informatiques

    ' Initialisation des données pour les statistiques

    ' Initialisation des listes du programme
    ''' <summary>
    ''' Five lists, A to E, unsized and Nothing until assigned like the arrays above.
    ''' </summary>
    Public LISTE_A() As String
    Public LISTE_B() As String
    Public LISTE_C() As String
    Public LISTE_D() As String
    Public LISTE_E() As String

    ' Initialisation des Panels

    ' Initialisations des labels du  PNL_00

    ' Initialisations des labels du  PNL_01

    'Initialisation des Foyers du PNL_01

    'Initialisation des Bordures de sélection

    ' Initialisations des items du menu du PNL_01

    ' Initialisation des datas du PNL_02

    'Initialisation des items du PNL_03 : un label permettant de présenter les informations et le rectangle représentatif du PNL_03




    'Initialisation des données pour le PNL_05

    'Initialisation des données pour le PNL_06

    'Initialisation des données pour le PNL_07

    'Initialisations des données pour le PNL_08

    ' Initialisations des données du PNL_09

    ' Initialisations des données du PNL_CHX

    ' Initialisation des données des listes de domaines

#End Region '###################################REGION VARIABLES################################################

End Class
