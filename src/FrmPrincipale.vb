' Main window declared as a designer partial class: it holds the menu items, context menus,
' toolbar buttons, save dialog and picture boxes as WithEvents fields, along with form-level
' settings such as an output directory, a name prefix and suffix, a counter, an extension filter,
' a size string and a target height and width. The public settings are plain fields rather than
' properties, so any code with a reference to the form can read and overwrite them directly. The
' constructor builds the controls before anything else uses them, and Dispose tears down the
' component container and then the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmPrincipale
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods elsewhere in the partial class attach to these controls with
    ''' Handles clauses, and assigning a new object to a field moves its handlers to that object.
    ''' </summary>
    Friend WithEvents JPGTSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JEPGTSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PNGTSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GIFTTSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMS1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DeleteFromTheListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSBreset As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveAsTSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveAs2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SFD1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ChangeDimensionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FreeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSBwizard As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripMenuItem14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents WizardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FromImageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FromFolderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrintToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CSM2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrintToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DirectoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Directory1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AndSubDirectory As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PictureBoxSU As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxGIU As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxStampa As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxMOVE As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripMenuItem18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RenameTSMI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AllFileDimensionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBoxChange As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' The first three settings are private, while those from OutputDirectory on are public so that
    ''' other code can set them on this instance.
    ''' </summary>
    Dim DirectoryD As String = ""
    Dim FileName As String = ""
    ''' <summary>
    ''' TipoFile and EstensioneGenerale start with the same value, so they match until one of them
    ''' is changed.
    ''' </summary>
    Dim TipoFile As String = "tutti"
    Public OutputDirectory As String = ""
    Public InizioNome As String = ""
    Public FineNome As String = ""
    Public Numero As Integer = 0
    Public Selezione_Custom As Boolean = False
    Public EstensioneGenerale As String = "tutti"
    ''' <summary>
    ''' The size is kept as text with a percent sign rather than as a number, so any code that uses
    ''' it must parse it. Height and width have no initializer and start at zero.
    ''' </summary>
    Public DimensineIMG As String = "100%"
    Public altezza_immagine As Integer
    Public larghezza_immagine As Integer
    ''' <summary>
    ''' Proportions are kept by default and stay on unless something sets this field to False.
    ''' </summary>
    Public proporzioni_immagine As Boolean = True
    Public ESTdaDentro As String = ""
    Public SaveAS As Integer = 0

    Dim posizione As Integer = 0
    Dim Stampa_ As String = ""
    Dim Move_ As Boolean = False
    Public SAVEASRENAME As Boolean = False
    Public FileNameWizard As String = ""
    Public FileNameVisio As String = ""
    Public CambiaaTuttiDimensione As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run first, because every control field above is Nothing until it
    ''' does.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The components field stays Nothing when the form owns no container components. When
            ' disposing is False the call comes from the finalizer, where other managed objects
            ' must not be touched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This call sits in Finally so the base form still releases its resources even if
            ' disposing the container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
