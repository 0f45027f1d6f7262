' Declares one part of the main window's form class: its designer-tracked controls and a large set
' of fields that hold the form's working state. Most fields come in parallel groups, either a base
' set and a matching set ending in _mod, or numbered variants that share a prefix and end in 1, 2,
' 150, 500 and 2500. Keeping each group in its own fields means writing one set never changes the
' other. Public fields can be read and written by any code holding a reference to the form, so
' they act as shared state. Until assigned, numeric fields read zero and string fields read
' Nothing.
Imports TXTextControl
Imports Microsoft.VisualBasic.FileIO
Imports System.Xml.XPath
Imports System.Management
Imports System.Runtime.InteropServices


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Mainform
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These controls are declared WithEvents so handlers can attach with a Handles clause.
    ''' Renaming one of these fields means renaming it in every Handles clause and designer
    ''' reference that names it.
    ''' </summary>
    Friend WithEvents NumKWFläche As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumBPFläche As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumFEFläche As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumHzgErzeugerJahr As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumHzgVerteilungJahr As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumHzgSpeicherungJahr As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumWWErzeugerJahr As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumWWVerteilungJahr As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumModHzgErzeugerJahr As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumModHzgVerteilungJahr As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumModHzgSpeicherungJahr As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumModWWErzeugerJahr As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumModWWVerteilungJahr As System.Windows.Forms.NumericUpDown
    Friend WithEvents RadioButtonBerichtErstellen As System.Windows.Forms.RadioButton
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemImport As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemImporttool_Info As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemImporttool_Start As System.Windows.Forms.MenuItem
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView

    ''' <summary>
    ''' Being Public, it can be set from outside the form before anything reads it. It stays Nothing
    ''' until then.
    ''' </summary>
    Public strFileName As String 'Filename of the Project
    Private strExitName As String
    ''' <summary>
    ''' In VB.NET a single As clause types every name in the list, so all three of these are String
    ''' and not Variant.
    ''' </summary>
    Private StartWerte, EndWerte, Unterschied As String
    Private colordurchschnitt1, colordurchschnitt2 As System.Drawing.Color
    Public Typologiestatus, Uwertstatus, Verbrauchsstatus, EnEVstatus, Berechnungsmodus As String
    ''' <summary>
    ''' These are held as Double, so whole numbers stay exact only up to 9,007,199,254,740,992. The
    ''' next integer, 9,007,199,254,740,993, is stored as that same value.
    ''' </summary>
    Public Aktivierungscode, Registrierungsnummer As Double
    Public Kosteneinstellung As String

    ''' <summary>
    ''' This unsuffixed set has a twin on the _mod lines below with the same base names, so each
    ''' quantity can hold two values at once.
    ''' </summary>
    Public qce, qd, qs, eg, qcehe, qdhe, qshe, qghe As Double
    Public HzgErzeugerArt, HzgErzeugerTyp As String
    ''' <summary>
    ''' Each prefix here repeats with the suffixes 1, 2, 150, 500 and 2500, giving five fields per
    ''' prefix, for example eg1 through eg2500. The egzusatz names use 6, 7 and 8 and do not follow
    ''' that pattern.
    ''' </summary>
    Public eg1, eg2, eg150, eg500, eg2500, egzusatz6, egzusatz7, egzusatz8, qghe1, qghe2, qghe150, qghe500, qghe2500 As Double
    Public An1, An2 As Integer
    Public HzgÜbergabeTyp, HzgVerteilerTyp As String
    Public qd1, qd2, qd150, qd500, qd2500, qdhe1, qdhe2, qdhe150, qdhe500, qdhe2500 As Double
    Public HzgSpeicherTyp As String
    Public qs1, qs2, qs150, qs500, qs2500, qshe1, qshe2, qshe150, qshe500, qshe2500 As Double

    Public qce_mod, qd_mod, qs_mod, eg_mod, qcehe_mod, qdhe_mod, qshe_mod, qghe_mod As Double
    Public HzgErzeugerArt_mod, HzgErzeugerTyp_mod, HzgÜbergabeTyp_mod, HzgVerteilerTyp_mod, HzgSpeicherTyp_mod As String

    ''' <summary>
    ''' This group has eleven Doubles, and the _mod line further down lists the same eleven names
    ''' with _mod added.
    ''' </summary>
    Public qtwd, qtws, etwg, setwg, qtwdhe, qtwshe, qtwghe, sqtwghe, qhtwd, qhtws, qtwm2 As Double
    Public WWErzeugerArt, WWErzeugerTyp As String
    Public etwg1, etwg2, etwg150, etwg500, etwg2500, qtwghe1, qtwghe2, qtwghe150, qtwghe500, qtwghe2500 As Double
    Public WWErzeugerTyp_s As String
    Public setwg1, setwg2, setwg150, setwg500, setwg2500, sqtwghe1, sqtwghe2, sqtwghe150, sqtwghe500, sqtwghe2500 As Double
    Public WWVerteilerTyp As String
    Public qtwd1, qtwd2, qtwd150, qtwd500, qtwd2500, qhtwd1, qhtwd2, qhtwd150, qhtwd500, qhtwd2500, qtwdhe1, qtwdhe2, qtwdhe150, qtwdhe500, qtwdhe2500 As Double
    Public WWSpeicherTyp As String
    Public qtws1, qtws2, qtws150, qtws500, qtws2500, qhtws1, qhtws2, qhtws150, qhtws500, qhtws2500, qtwshe1, qtwshe2, qtwshe150, qtwshe500, qtwshe2500 As Double

    Public qtwd_mod, qtws_mod, etwg_mod, setwg_mod, qtwdhe_mod, qtwshe_mod, qtwghe_mod, sqtwghe_mod, qhtwd_mod, qhtws_mod, qtwm2_mod As Double
    Public WWErzeugerArt_mod As String
    Public WWErzeugerTyp_mod As String
    Public WWErzeugerTyp_s_mod As String
    Public WWVerteilerTyp_mod As String
    Public WWSpeicherTyp_mod As String

    ''' <summary>
    ''' There are eight wschvo_ fields here. The enev_ line below has ten, because enev_ugl and
    ''' enev_utu have no wschvo_ counterpart, so the two sets cannot be paired one to one by name.
    ''' </summary>
    Public wschvo_ufd, wschvo_usd, wschvo_uod, wschvo_uaw, wschvo_ufe, wschvo_ukd, wschvo_ukw, wschvo_ubp As Double

    Public enev_ufd, enev_usd, enev_uod, enev_uaw, enev_ufe, enev_ugl, enev_utu, enev_ukd, enev_ukw, enev_ubp As Double

    ''' <summary>
    ''' These come in pairs, mod_wlg_x beside U_Mod_x, for fd, sd, od, aw, kd, kw and bp. The fe
    ''' case is declared separately on the next line, as g_fe_mod with U_Mod_fe.
    ''' </summary>
    Public mod_wlg_fd, U_Mod_fd, mod_wlg_sd, U_Mod_sd, mod_wlg_od, U_Mod_od, mod_wlg_aw, U_Mod_aw, mod_wlg_kd, U_Mod_kd, mod_wlg_kw, U_Mod_kw, mod_wlg_bp, U_Mod_bp As Double
    Public g_fe_mod, U_Mod_fe As Double

    Public Heizkosten_Start_ist, Heizkosten_Start_neu, Heizkosten_Start_gespart, Massnahmenkosten, Massnahmenkosten2, Gebäudekosten, Anlagenkosten, Anlagenkosten2, Betrachtungszeitraum As Double
    Public Kapitalkosten_Summe, Kapitalkosten_Gebäudehülle, Kapitalkosten_Anlage, Kapitalkosten_Anlage_Nachtrag, Zinssatz, Annuität, Annuität_30, Annuität_15, Tilgungssatz, Überschuss, Amortisationsdauer As Double
    Public Drucken_Wirtschaft As Integer

    Public Brennstoff_hzg As String
    Public einheit_hzg As String
    Public Kosten_Hzg As Double
    Public Kosten_Hzg_Einheit As String
    Public heizwert_hzg As Double
    Public heizwert_hzg_Einheit As String
    Public fp_hzg As Double
    ''' <summary>
    ''' This is an Integer, unlike fp_hzg, which is a Double. A fractional value converted into it
    ''' with CInt rounds half to even, so 2.5 becomes 2 and 3.5 becomes 4. The same holds for every
    ''' co2faktor_ field.
    ''' </summary>
    Public co2faktor_hzg As Integer

    Public Brennstoff_ww As String
    Public einheit_ww As String
    Public Kosten_Ww As Double
    Public Kosten_Ww_Einheit As String
    Public heizwert_ww As Double
    Public heizwert_ww_Einheit As String
    Public fp_ww As Double
    Public co2faktor_ww As Integer

    Public Brennstoff_hzg_mod As String
    Public einheit_hzg_mod As String
    Public Kosten_Hzg_mod As Double
    Public Kosten_Hzg_Einheit_mod As String
    Public heizwert_hzg_mod As Double
    Public heizwert_hzg_Einheit_mod As String
    Public fp_hzg_mod As Double
    Public co2faktor_hzg_mod As Integer

    Public Brennstoff_ww_mod As String
    Public einheit_ww_mod As String
    Public Kosten_Ww_mod As Double
    Public Kosten_Ww_Einheit_mod As String
    Public heizwert_ww_mod As Double
    Public heizwert_ww_Einheit_mod As String
    Public fp_ww_mod As Double
    Public co2faktor_ww_mod As Integer

    Public Brennstoff_strom As String
    Public einheit_strom As String
    Public Kosten_Strom As Double
    Public Kosten_Strom_Einheit As String
    Public fp_strom As Double
    Public co2faktor_strom As Integer

    ''' <summary>
    ''' Each modstatus_ field is an Integer that starts at zero and holds no value until something
    ''' assigns it.
    ''' </summary>
    Public modstatus_da As Integer
    Public modstatus_od As Integer
    Public modstatus_aw As Integer
    Public modstatus_fe As Integer
    Public modstatus_kd As Integer
    Public modstatus_kw As Integer
    Public modstatus_bp As Integer
    Public modstatus_dicht As Integer
    Public modstatus_gebäudehülle As Integer

    Public abfrage_hzg_Heizkreis As Integer
    Public abfrage_hzg_Zusatzheizung As Integer
    Public abfrage_hzg_Leitungenbaujahr As Integer
    Public abfrage_hzg_Leitungengedämmt As Integer
    Public abfrage_hzg_Speicherbaujahr As Integer

    Public abfrage_hzg_mHeizkreis As Integer
    Public abfrage_hzg_mZusatzheizung As Integer
    Public abfrage_hzg_mLeitungenbaujahr As Integer
    Public abfrage_hzg_mLeitungengedämmt As Integer
    Public abfrage_hzg_mSpeicherbaujahr As Integer

    Public modstatus_hzg_erz As Integer
    Public modstatus_hzg_ver As Integer
    Public modstatus_hzg_über As Integer
    Public modstatus_hzg_spei As Integer
    Public modstatus_hzg As Integer

    Public abfrage_ww_Leitungengedämmt As Integer
    Public abfrage_ww_Aufstellort As Integer
    Public abfrage_ww_mLeitungengedämmt As Integer
    Public abfrage_ww_mAufstellort As Integer
    Public modstatus_ww_erz As Integer
    Public modstatus_ww_sol As Integer
    Public modstatus_ww_ver As Integer
    Public modstatus_ww_spei As Integer
    Public modstatus_ww As Integer

    Public modstatus_anlage As Integer
    Public modstatus_geb As Integer

    ''' <summary>
    ''' This imports the ANSI Win32 shell function that looks up the program associated with the
    ''' file named in lpFile. The function writes the resulting path into lpResult, so the caller
    ''' must pass a string already sized to hold at least 260 characters. A return value greater
    ''' than 32 means success, and 32 or below is an error code.
    ''' </summary>
    Private Declare Function FindExecutable Lib "shell32.dll" _
    Alias "FindExecutableA" (ByVal lpFile As String, _
        ByVal lpDirectory As String, ByVal lpResult As String) As Int32


End Class
