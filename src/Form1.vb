' Declares the designer half of the main window: the control fields it lays out, a Dispose
' override, and a few form-wide fields. The control fields cover panels, buttons, text boxes,
' labels, picture boxes, a group box and open and save file dialogs. They are declared WithEvents,
' so methods of the class can bind to their events through Handles clauses. The remaining fields
' are state that lives as long as the form: two stream objects, a RadioButtonArray, two colours, a
' public Boolean flag and a private string. Dispose releases the designer's component container
' before handing off to the base form.
Imports System.IO.Ports
Imports System.IO

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally guarantees that MyBase.Dispose still runs and releases the window and its
        ' child controls even if disposing the container throws.
        Try
            ' When disposing is False the call comes from the finalizer, where other managed
            ' objects may already be gone, so the container is only touched on an explicit
            ' Dispose. components stays Nothing when the designer adds no container-tracked
            ' component, and the check prevents a NullReferenceException in that case.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Form disposes its child controls and handle here, so this line must come
            ' after the container cleanup and must not be skipped.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Being WithEvents fields, assigning a new control to any of these detaches the handlers bound
    ''' through Handles from the old instance and attaches them to the new one.
    ''' </summary>
    Friend WithEvents pnLetturaContinua As System.Windows.Forms.Panel
    Friend WithEvents cmdStopLetturaContinua As System.Windows.Forms.Button
    Friend WithEvents cmdStartLetturaContinua As System.Windows.Forms.Button
    Friend WithEvents txtCH2 As System.Windows.Forms.TextBox
    Friend WithEvents txtCH1 As System.Windows.Forms.TextBox
    Friend WithEvents txtCH0 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents txtCH3 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents cmdRadio As System.Windows.Forms.Button
    Friend WithEvents pnRadio As System.Windows.Forms.Panel
    Friend WithEvents cmdScriviRadio As System.Windows.Forms.Button
    Friend WithEvents cmdLeggiRadio As System.Windows.Forms.Button
    Friend WithEvents txtAPPSKEY As System.Windows.Forms.TextBox
    Friend WithEvents TXTHWEUI As System.Windows.Forms.TextBox
    Friend WithEvents txtDEVADDR As System.Windows.Forms.TextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents txtNWKSKEY As System.Windows.Forms.TextBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents cmdScriviSfasamento As System.Windows.Forms.Button
    Friend WithEvents cmdLeggiSfasamento As System.Windows.Forms.Button
    Friend WithEvents txtSfasamento As System.Windows.Forms.TextBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents cmdMemoria As System.Windows.Forms.Button
    Friend WithEvents pnMemoria As System.Windows.Forms.Panel
    Friend WithEvents cmdScriviFile As System.Windows.Forms.Button
    Friend WithEvents cmdAzzeraMemoria As System.Windows.Forms.Button
    Friend WithEvents cmdLeggiMemoria As System.Windows.Forms.Button
    Friend WithEvents txtFile As System.Windows.Forms.TextBox
    Friend WithEvents txtAcqDisponibili As System.Windows.Forms.TextBox
    Friend WithEvents txtAcqSalvate As System.Windows.Forms.TextBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    ''' <summary>
    ''' These dialog components return a path only when shown and confirmed. Code using them must
    ''' check the DialogResult before reading FileName.
    ''' </summary>
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents cmdVolt As System.Windows.Forms.Button
    Friend WithEvents txtTemp As System.Windows.Forms.TextBox
    Friend WithEvents txtVolt As System.Windows.Forms.TextBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents cmdReset As System.Windows.Forms.Button
    Friend WithEvents cmdScegliFile As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdFileConfigurazione As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents txtNomeRadio As System.Windows.Forms.TextBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents pnFileConfigurazione As System.Windows.Forms.Panel
    Friend WithEvents cmdScegliFileRadioPerRadioList As System.Windows.Forms.Button
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents PBSfondoBottoni As System.Windows.Forms.PictureBox
    Friend WithEvents cmdScegliFileRadio As System.Windows.Forms.Button
    Friend WithEvents txtFileRadio As System.Windows.Forms.TextBox
    Friend WithEvents pnTestoFile As System.Windows.Forms.Panel
    Friend WithEvents cmdAnnullaTestoFile As System.Windows.Forms.Button
    Friend WithEvents cmdOKTestoFile As System.Windows.Forms.Button
    Friend WithEvents txtTestoFile As System.Windows.Forms.TextBox
    Friend WithEvents cmdScriviFileRadio As System.Windows.Forms.Button
    Friend WithEvents cmdConfigurazioneMasterScrivi As System.Windows.Forms.Button
    Friend WithEvents cmdConfigurazioneMasterLeggi As System.Windows.Forms.Button
    Friend WithEvents txtMasterIPPort As System.Windows.Forms.TextBox
    Friend WithEvents txtMasterFTPPort As System.Windows.Forms.TextBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtMasterIPFolder As System.Windows.Forms.TextBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents txtMasterIPPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents txtMasterDataStart As System.Windows.Forms.TextBox
    Friend WithEvents txtMasterAPN As System.Windows.Forms.TextBox
    Friend WithEvents txtMasterFTPPasswrd As System.Windows.Forms.TextBox
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents txtMasterIPUser As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents txtMasterFTPUser As System.Windows.Forms.TextBox
    Friend WithEvents txtMasterIPServer As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtMasterID As System.Windows.Forms.TextBox
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents txtMasterFTPServer As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents cmdAPN As System.Windows.Forms.Button
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents cmdUpload As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents txtDR As System.Windows.Forms.TextBox
    Friend WithEvents Label79 As System.Windows.Forms.Label

    ''' <summary>
    ''' A class-level Dim is Private. The field holds Nothing until code in this class assigns it.
    ''' </summary>
    Dim myRadioCOM As RadioButtonArray
    ''' <summary>
    ''' Keeping the writer and the reader as fields lets a file opened in one handler be written or
    ''' read in another. They are not in the components container, so the Dispose override does not
    ''' close them.
    ''' </summary>
    Dim file As System.IO.StreamWriter
    Dim fileread As System.IO.StreamReader
    ''' <summary>
    ''' Color is a structure, so these default to Color.Empty until assigned rather than to any
    ''' visible colour.
    ''' </summary>
    Dim ColoreDisabled As Color
    Dim ColoreEnabled As Color

    ''' <summary>
    ''' Unlike the surrounding Dim fields this one is Public, so code outside the form can set or
    ''' read it. It starts as False.
    ''' </summary>
    Public COMautomatica As Boolean
    ''' <summary>
    ''' Private string that starts as Nothing, not an empty string, until code assigns it. Anything
    ''' reading it must handle Nothing.
    ''' </summary>
    Dim COMdausare As String

End Class
