' Partial Windows Forms class that declares the form's designer controls and seven parallel sets
' of per-day fields, one set for each of PAZARTESI, SALI, CARSAMBA, PERSEMBE, CUMA, CUMARTESI and
' PAZAR. Each set pairs arrays of MaskedTextBox and Label controls with integer arrays of matching
' bounds, plus one GroupBox. All fields are Public or Friend, so any code in the project can read
' or replace them. The constructor must run InitializeComponent before any control field is used.
' Dispose releases the designer component container and then always hands off to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents fields start as Nothing. Any Handles clause tied to one only attaches when the
    ''' field is assigned, and reassigning a field detaches handlers from the old control.
    ''' </summary>
    Friend WithEvents CUMARTESI_AC_KAPA_ADET As System.Windows.Forms.ComboBox
    Friend WithEvents CUMA_AC_KAPA_ADET As System.Windows.Forms.ComboBox
    Friend WithEvents PAZARTESI_AC_KAPA_ADET As System.Windows.Forms.ComboBox

    Friend WithEvents YUKLENIYOR As System.Windows.Forms.Label
    Friend WithEvents CUMA_BT As System.Windows.Forms.Button
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents COM As System.Windows.Forms.Label
    Friend WithEvents GONDER_BUTON As System.Windows.Forms.Button
    Friend WithEvents OKU_BUTON As System.Windows.Forms.Button
    Friend WithEvents PAZAR_BT As System.Windows.Forms.Button
    Friend WithEvents CUMARTESI_BT As System.Windows.Forms.Button
    Friend WithEvents GUN_TEXT As System.Windows.Forms.TextBox
    Friend WithEvents TARIH_TEXT As System.Windows.Forms.TextBox
    Friend WithEvents SAAT_TEXT As System.Windows.Forms.TextBox
    Friend WithEvents COMPORT As System.Windows.Forms.ComboBox
    Friend WithEvents PAZARTESI_BT As System.Windows.Forms.Button
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handlers can touch controls
    ''' directly.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    ''' <summary>
    ''' SerialPort raises DataReceived on a worker thread, so a handler for it must marshal through
    ''' Invoke before touching any control on this form.
    ''' </summary>
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents PERSEMBE_BT As System.Windows.Forms.Button
    Friend WithEvents CARSAMBA_BT As System.Windows.Forms.Button
    Friend WithEvents SALI_BT As System.Windows.Forms.Button
    Friend WithEvents PERSEMBE_AC_KAPA_ADET As System.Windows.Forms.ComboBox
    Friend WithEvents CARSAMBA_AC_KAPA_ADET As System.Windows.Forms.ComboBox
    Friend WithEvents SALI_AC_KAPA_ADET As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label

    ''' <summary>
    ''' An upper bound of 32 gives 33 slots, indices 0 through 32. Every element stays Nothing until
    ''' a control is assigned to it.
    ''' </summary>
    Public PAZARTESI_AC_SAAT_MTB(32) As MaskedTextBox
    Public PAZARTESI_KAP_SAAT_MTB(32) As MaskedTextBox

    ''' <summary>
    ''' Integer arrays start zero-filled. Their bound of 32 matches the MaskedTextBox arrays, so any
    ''' index valid for one is valid for the others.
    ''' </summary>
    Public PAZARTESI_AC_SAAT(32) As Integer
    Public PAZARTESI_AC_DAK(32) As Integer
    Public PAZARTESI_AC_SN(32) As Integer

    Public PAZARTESI_KAP_SAAT(32) As Integer
    Public PAZARTESI_KAP_DAK(32) As Integer
    Public PAZARTESI_KAP_SN(32) As Integer

    Public PAZARTESI_SIRA_LBL(32) As System.Windows.Forms.Label

    ''' <summary>
    ''' An upper bound of 6 gives only 7 slots, indices 0 through 6. An index above 6 taken from a
    ''' 32-bound array throws IndexOutOfRangeException here.
    ''' </summary>
    Public PAZARTESI_AC_SAAT_LBL(6) As System.Windows.Forms.Label
    Public PAZARTESI_KAP_SAAT_LBL(6) As System.Windows.Forms.Label

    ''' <summary>
    ''' Stays Nothing until assigned, like every GroupBox field below.
    ''' </summary>
    Public PAZARTESI_GROUPBOX As GroupBox

    Public SALI_AC_SAAT_MTB(32) As MaskedTextBox
    Public SALI_KAP_SAAT_MTB(32) As MaskedTextBox

    Public SALI_AC_SAAT(32) As Integer
    Public SALI_AC_DAK(32) As Integer
    Public SALI_AC_SN(32) As Integer

    Public SALI_KAP_SAAT(32) As Integer
    Public SALI_KAP_DAK(32) As Integer
    Public SALI_KAP_SN(32) As Integer

    Public SALI_SIRA_LBL(32) As System.Windows.Forms.Label

    Public SALI_AC_SAAT_LBL(6) As System.Windows.Forms.Label
    Public SALI_KAP_SAAT_LBL(6) As System.Windows.Forms.Label

    Public SALI_GROUPBOX As GroupBox

    Public CARSAMBA_AC_SAAT_MTB(32) As MaskedTextBox
    Public CARSAMBA_KAP_SAAT_MTB(32) As MaskedTextBox

    Public CARSAMBA_AC_SAAT(32) As Integer
    Public CARSAMBA_AC_DAK(32) As Integer
    Public CARSAMBA_AC_SN(32) As Integer

    Public CARSAMBA_KAP_SAAT(32) As Integer
    Public CARSAMBA_KAP_DAK(32) As Integer
    Public CARSAMBA_KAP_SN(32) As Integer

    Public CARSAMBA_SIRA_LBL(32) As System.Windows.Forms.Label

    Public CARSAMBA_AC_SAAT_LBL(6) As System.Windows.Forms.Label
    Public CARSAMBA_KAP_SAAT_LBL(6) As System.Windows.Forms.Label

    Public CARSAMBA_GROUPBOX As GroupBox

    Public PERSEMBE_AC_SAAT_MTB(32) As MaskedTextBox
    Public PERSEMBE_KAP_SAAT_MTB(32) As MaskedTextBox

    Public PERSEMBE_AC_SAAT(32) As Integer
    Public PERSEMBE_AC_DAK(32) As Integer
    Public PERSEMBE_AC_SN(32) As Integer

    Public PERSEMBE_KAP_SAAT(32) As Integer
    Public PERSEMBE_KAP_DAK(32) As Integer
    Public PERSEMBE_KAP_SN(32) As Integer

    Public PERSEMBE_SIRA_LBL(32) As System.Windows.Forms.Label

    Public PERSEMBE_AC_SAAT_LBL(6) As System.Windows.Forms.Label
    Public PERSEMBE_KAP_SAAT_LBL(6) As System.Windows.Forms.Label

    Public PERSEMBE_GROUPBOX As GroupBox

    Public CUMA_AC_SAAT_MTB(32) As MaskedTextBox
    Public CUMA_KAP_SAAT_MTB(32) As MaskedTextBox

    Public CUMA_AC_SAAT(32) As Integer
    Public CUMA_AC_DAK(32) As Integer
    Public CUMA_AC_SN(32) As Integer

    Public CUMA_KAP_SAAT(32) As Integer
    Public CUMA_KAP_DAK(32) As Integer
    Public CUMA_KAP_SN(32) As Integer

    Public CUMA_SIRA_LBL(32) As System.Windows.Forms.Label

    Public CUMA_AC_SAAT_LBL(6) As System.Windows.Forms.Label
    Public CUMA_KAP_SAAT_LBL(6) As System.Windows.Forms.Label

    Public CUMA_GROUPBOX As GroupBox

    Public CUMARTESI_AC_SAAT_MTB(32) As MaskedTextBox
    Public CUMARTESI_KAP_SAAT_MTB(32) As MaskedTextBox

    Public CUMARTESI_AC_SAAT(32) As Integer
    Public CUMARTESI_AC_DAK(32) As Integer
    Public CUMARTESI_AC_SN(32) As Integer

    Public CUMARTESI_KAP_SAAT(32) As Integer
    Public CUMARTESI_KAP_DAK(32) As Integer
    Public CUMARTESI_KAP_SN(32) As Integer

    Public CUMARTESI_SIRA_LBL(32) As System.Windows.Forms.Label

    Public CUMARTESI_AC_SAAT_LBL(6) As System.Windows.Forms.Label
    Public CUMARTESI_KAP_SAAT_LBL(6) As System.Windows.Forms.Label

    Public CUMARTESI_GROUPBOX As GroupBox

    Public PAZAR_AC_SAAT_MTB(32) As MaskedTextBox
    Public PAZAR_KAP_SAAT_MTB(32) As MaskedTextBox

    Public PAZAR_AC_SAAT(32) As Integer
    Public PAZAR_AC_DAK(32) As Integer
    Public PAZAR_AC_SN(32) As Integer

    Public PAZAR_KAP_SAAT(32) As Integer
    Public PAZAR_KAP_DAK(32) As Integer
    Public PAZAR_KAP_SN(32) As Integer

    Public PAZAR_SIRA_LBL(32) As System.Windows.Forms.Label

    Public PAZAR_AC_SAAT_LBL(6) As System.Windows.Forms.Label
    Public PAZAR_KAP_SAAT_LBL(6) As System.Windows.Forms.Label

    Public PAZAR_GROUPBOX As GroupBox

    ''' <summary>
    ''' Public and starting at 0, so any code in the project can read or change it.
    ''' </summary>
    Public HATA As Integer = 0
    ''' <summary>
    ''' An upper bound of 8 gives 9 zero-filled slots, indices 0 through 8.
    ''' </summary>
    Public AC_KAPA(8) As Integer
    ''' <summary>
    ''' Both names are declared as Label, and both start as Nothing.
    ''' </summary>
    Public P_TATIL, CT_TATIL As Label
    Public labelX As Integer = 10 'Starting X location for labels
    Public textBoxX As Integer = 30 'Starting X location for TextBox
    Public yPosition As Integer = 30 'Starting Y location
    Public spacing As Integer = 25 'Spacing between controls
    Public k As Integer = 1

    ''' <summary>
    ''' The WithEvents control fields are Nothing until InitializeComponent runs, so any code that
    ''' reads them must come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base form's Dispose run even if disposing the component
        ' container throws.
        Try
            ' When disposing is False, the call comes from finalization, so managed components are
            ' left alone. AndAlso also skips the call when no container was ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
