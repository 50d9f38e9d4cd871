' Partial Windows Forms form class that declares its designer-managed controls: a file button,
' open and save dialogs, a quality track bar with its labels, an option check box, OK and Cancel
' buttons, and labelled combo boxes for video and audio settings. It also exposes public string
' fields that other code can set or read. The constructor builds the controls, and the Dispose
' override releases the component container before the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class AddFileForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run first, because until then every control field below is Nothing.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base form's Dispose run even if disposing the container
        ' throws.
        Try
            ' When disposing is False (the finalizer path), managed components are left alone. The
            ' container can also be Nothing if the designer created no non-visual components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses on methods of this class bind to these controls' events, and
    ''' rebinds them whenever a field is reassigned.
    ''' </summary>
    Friend WithEvents btnOpen As System.Windows.Forms.Button
    Friend WithEvents lblLow As System.Windows.Forms.Label
    Friend WithEvents lblHigh As System.Windows.Forms.Label
    ''' <summary>
    ''' The track bar sits between lblLow and lblHigh, which mark its two ends.
    ''' </summary>
    Friend WithEvents trkQuality As System.Windows.Forms.TrackBar
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents chkMout As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' These dialogs are plain components, so they are shown only when code calls ShowDialog on
    ''' them.
    ''' </summary>
    Friend WithEvents dlgOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents dlgSave As System.Windows.Forms.SaveFileDialog
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblQuality As System.Windows.Forms.Label
    Friend WithEvents grpProperties As System.Windows.Forms.GroupBox
    Friend WithEvents lblVideoBitrate As System.Windows.Forms.Label
    Friend WithEvents cmbVideoBitrate As System.Windows.Forms.ComboBox
    Friend WithEvents cmbAudioChannels As System.Windows.Forms.ComboBox
    Friend WithEvents lblAudioChannels As System.Windows.Forms.Label
    Friend WithEvents cmbAudioSamplerate As System.Windows.Forms.ComboBox
    Friend WithEvents lblAudioSamplerate As System.Windows.Forms.Label
    Friend WithEvents cmbAudioBitrate As System.Windows.Forms.ComboBox
    Friend WithEvents lblAudioBitrate As System.Windows.Forms.Label
    Friend WithEvents cmbAudioCodec As System.Windows.Forms.ComboBox
    Friend WithEvents lblAudioCodec As System.Windows.Forms.Label
    Friend WithEvents cmbVideoCodec As System.Windows.Forms.ComboBox
    Friend WithEvents lblVideoCodec As System.Windows.Forms.Label
    Friend WithEvents cmbVideoFramerate As System.Windows.Forms.ComboBox
    Friend WithEvents lblVideoFramerate As System.Windows.Forms.Label

    ''' <summary>
    ''' These public fields start as Nothing and nothing in this class assigns them, so callers must
    ''' set them before anything reads them.
    ''' </summary>
    Public TemizUzanti As String
    Public CodecUzanti As String
    Public DilStatusPending As String
    Public DilQualityLevel5 As String
    Public DilQualityLevel4 As String
    Public DilQualityLevel3 As String
    Public DilQualityLevel2 As String
    Public DilQualityLevel1 As String
    Public DilPropertiesTitle As String
    Public DilAudioTitle As String
    Public DilVideoTitle As String
    Public DilQualityLowTitle As String
    Public DilQualityHighTitle As String
    Public DilQualityTitle As String
    Public DilListViewSource As String
    Public DilListViewTarget As String
    Public DilConvertTitle As String
    Public DilMoutTitle As String
    Public DilOpenButton As String
    Public DilSaveButton As String
    Public DilOkButton As String
    Public DilCancelButton As String

    Public DilAudioBitrate As String
    Public DilAudioSamplerate As String
    Public DilAudioChannels As String
    Public DilAudioCodec As String

    Public DilVideoBitrate As String
    Public DilVideoFramerate As String
    Public DilVideoCodec As String

    Public DilStatusBarAdd As String

End Class
