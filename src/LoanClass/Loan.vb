' Holds every input of one building energy project as a serializable set of public fields: project
' and recipient details, building geometry, one field group per envelope component, the current
' heating and hot-water system, fuel prices, consumption calibration, a parallel mod_ set for
' planned renovation measures, and their costs with an interest rate. The only behaviour is Sub
' New, which fills in a complete default project so a new instance can be shown and calculated on
' at once. Callers read and write the fields directly, and nothing here validates or converts
' them, so ranges and parsing are left to the code that uses them.
Namespace LoanClass
    ''' <summary>
    ''' Formatter-based serialization stores these public fields by name and type, so renaming,
    ''' removing or retyping a field changes what previously saved instances can be read back into;
    ''' the Bitmap field is serialized along with the rest.
    ''' </summary>
    <Serializable()> _
    Public Class Loan

        ''' <summary>
        ''' When an instance is restored by a formatter that honours Serializable, Sub New does not
        ''' run, so the defaults below apply only to projects created from scratch and not to fields
        ''' that older saved data lacks.
        ''' </summary>
        Public Sub New()

            'Datenfeldblatt 
            Version = "2014"
            Projektname = "neues Projekt"
            Projektvariante = ""
            ' Local time at construction; a restored project keeps its stored value instead.
            Erstelldatum = DateAndTime.Now
            ' Each new project takes the embedded resource image as its picture.
            Projektbild = My.Resources.projektbild_01
            Objektstrasse = ""
            Objektort = ""

            Empfängeranrede = 0
            Empfängername = ""
            Empfängerstrasse = ""
            Empfängerort = ""
            Empfängertelefon = ""

            ' Building data is kept as text with a comma as decimal separator, as in 130,0 and
            ' 2,50, so code that turns these into numbers must use a culture that reads the comma
            ' as decimal point; parsed with the invariant culture, 130,0 would come out as 1300.
            Baujahr = "1975"
            Geschosse = "1"
            Wohneinheit = "1"
            Wohnfläche = "130,0"
            Raumhöhe = "2,50"
            Luftdichheit = 1 'undichtes Haus
            Gebäudetyp = 0 'freistehendes Gebäude
            Grundriss = 0 'konventioneller Grundriss

            Dach = 2 'keinausgebautes Dach
            ' Dachteilbeheizung and Kellerteilbeheizung both start at 50, set independently of the
            ' Dach and Keller choices above.
            Dachteilbeheizung = 50
            Gaube = False
            Keller = 2 'voll unterkellert
            Kellerteilbeheizung = 50

            ' Each envelope component follows the same six-field pattern: area as comma text,
            ' construction index, insulation thickness in cm, insulation share, typology index and
            ' a Double U-value; thickness and share start at 0 for every component.
            Flachdachfläche = "1,00"
            Flachdachkonstruktion = 0
            FlachdachDämmungcm = 0
            FlachdachDämmunganteil = 0
            Flachdachtypologie = 0
            Flachdachuwert = 0.6
            Steildachfläche = "52,00"
            Steildachkonstruktion = 1
            SteildachDämmungcm = 0
            SteildachDämmunganteil = 0
            Steildachtypologie = 0
            Steildachuwert = 0.8
            ' The top floor ceiling, basement ceiling and ground slab all default to the same area
            ' 46,11, so changing that default means changing all three.
            ObersteGeschossdeckefläche = "46,11"
            ObersteGeschossdeckekonstruktion = 0
            ObersteGeschossdeckeDämmungcm = 0
            ObersteGeschossdeckeDämmunganteil = 0
            ObersteGeschossdecketypologie = 0
            ObersteGeschossdeckeuwert = 0.6

            Außenwandfläche = "129,61"
            Außenwandkonstruktion = 0
            AußenwandDämmungcm = 0
            AußenwandDämmunganteil = 0
            Außenwandtypologie = 0
            Außenwanduwert = 1
            Kellerdeckefläche = "46,11"
            Kellerdeckekonstruktion = 0
            KellerdeckeDämmungcm = 0
            KellerdeckeDämmunganteil = 0
            Kellerdecketypologie = 0
            Kellerdeckeuwert = 1
            Kellerwandfläche = "23,94"
            Kellerwandkonstruktion = 0
            KellerwandDämmungcm = 0
            KellerwandDämmunganteil = 0
            Kellerwandtypologie = 0
            Kellerwanduwert = 1
            Bodenplattefläche = "46,11"
            Bodenplattekonstruktion = 0
            BodenplatteDämmungcm = 0
            BodenplatteDämmunganteil = 0
            Bodenplattetypologie = 0
            Bodenplatteuwert = 1

            ' Windows have no insulation fields, only area, construction index 6 and a U-value of
            ' 3.
            Fensterfläche = "26,00"
            Fensterkonstruktion = 6
            Fensteruwert = 3

            IWUVerfahren = True
            Heizungart = 0
            Heizungtyp = 1
            Heizungbaujahr = 1999
            Heizungbrennstoff = 0
            Heizkreistemperatur = False
            Zusatzheizung = False
            ' Heating distribution is stored as display text, whereas the water distribution below
            ' is an integer index; the mod_ counterparts keep the same split.
            Heizungverteilung = "zentrale Verteilung"
            HeizungverteilungJahr = 1975
            Heizungverteilunggedämmt = False
            Heizungübergabe = 0
            Pufferspeicher = 0
            Pufferspeicherbaujahr = 1999
            Wasserart = 0
            Wassertyp = 0
            Wasserbaujahr = 1999
            Wasserbrennstoff = 0
            Solaranlage = False
            Wasserverteilung = 0
            Wasserverteilungjahr = 1975
            Wasserverteilunggedämmt = False
            Wasserspeicher = "indirekt beheizter Zentralspeicher"
            Wasserspeicherort = False


            Verbrauch_Hzg_Diff = 0
            Verbrauch_Ww_Diff = 0

            'Checkbox 2.Verfahren
            CheckboxVerbrauch = False


            'Sanierungsmassnahmen
            'modFlachdach
            mod_FlachdachDämmungcm = 0
            ' Only the flat roof starts at code 2; every other component's WLG starts at 4.
            mod_FlachdachWLG = 2         '2=035,3=032,4=028/Vakuu
            'modSteildach
            mod_SteildachDämmungcm = 0
            mod_SteildachWLG = 4
            'modOberegeschoss
            mod_ObersteGeschossdeckeDämmungcm = 0
            mod_ObersteGeschossdeckeWLG = 4
            'modAußenwand
            mod_AußenwandDämmungcm = 0
            mod_AußenwandWLG = 4
            'modKellerdecke
            mod_KellerdeckeDämmungcm = 0
            mod_KellerdeckeWLG = 4
            'modKellerwand
            mod_KellerwandDämmungcm = 0
            mod_KellerwandWLG = 4
            'modBodenplatte
            mod_BodenplatteDämmungcm = 0
            mod_BodenplatteWLG = 4
            'modFenster
            mod_FensterUwert = 0
            'Dichtkonzept
            mod_Dicht1 = True
            ' mod_Dicht1 starts True and the other two False; nothing in this class keeps them
            ' mutually exclusive.
            mod_Dicht2 = False
            mod_Dicht3 = False
            'modHeizung
            mod_Heizungart = 0
            ' Every mod_ heating and water default equals the matching current-state default set
            ' above, so an untouched renovation scenario describes the unchanged system; keep both
            ' sets aligned when changing a default.
            mod_Heizungtyp = 1
            mod_Heizungbaujahr = 1999
            mod_Heizungbrennstoff = 0
            mod_Heizkreistemperatur = False
            mod_Zusatzheizung = False
            mod_Heizungverteilung = "zentrale Verteilung"
            mod_HeizungverteilungJahr = 1975
            mod_Heizungverteilunggedämmt = False
            mod_Heizungübergabe = 0
            mod_Pufferspeicher = 0
            mod_Pufferspeicherbaujahr = 1999
            'modWasser

            mod_Wasserart = 0
            mod_Wassertyp = 0
            mod_Wasserbaujahr = 1999
            mod_Wasserbrennstoff = 0
            mod_Solaranlage = False
            mod_Wasserverteilung = 0
            mod_Wasserverteilungjahr = 1975
            mod_Wasserverteilunggedämmt = False
            mod_Wasserspeicher = "indirekt beheizter Zentralspeicher"
            mod_Wasserspeicherort = False

            'KostenSanierung
            Kosten_DA = 0
            Kosten_OD = 0
            Kosten_AW = 0
            Kosten_FE = 0
            Kosten_KD = 0
            Kosten_KW = 0
            Kosten_BP = 0
            Kosten_LU = 0
            Kosten_HZ = 0
            Kosten_WW = 0
            ' Kosten_Zins is the only renovation cost field with a non-zero default; all component
            ' costs start at 0.
            Kosten_Zins = 2.5

        End Sub

        ''' <summary>
        ''' Set to the fixed text 2014 by Sub New and serialized with the project.
        ''' </summary>
        Public Version As String

        Public Projektname As String
        Public Projektvariante As String
        Public Erstelldatum As Date
        ''' <summary>
        ''' Holding a Bitmap makes every serialized project carry the image data itself.
        ''' </summary>
        Public Projektbild As Bitmap

        Public Objektstrasse As String
        Public Objektort As String
        Public Empfängeranrede As Integer
        Public Empfängername As String
        Public Empfängerstrasse As String
        Public Empfängerort As String
        Public Empfängertelefon As String

        ''' <summary>
        ''' Baujahr through Raumhöhe are strings even where they hold whole or decimal numbers; the
        ''' integer fields that follow hold selection indices.
        ''' </summary>
        Public Baujahr As String
        Public Geschosse As String
        Public Wohneinheit As String
        Public Wohnfläche As String
        Public Raumhöhe As String
        Public Luftdichheit As Integer
        Public Gebäudetyp As Integer
        Public Grundriss As Integer
        Public Dach As Integer
        Public Dachteilbeheizung As Integer
        Public Gaube As Boolean
        Public Keller As Integer
        Public Kellerteilbeheizung As Integer


        Public Flachdachfläche As String
        Public Flachdachkonstruktion As Integer
        Public FlachdachDämmungcm As Integer
        Public FlachdachDämmunganteil As Integer
        Public Flachdachtypologie As Integer
        Public Flachdachuwert As Double
        Public Steildachfläche As String
        Public Steildachkonstruktion As Integer
        Public SteildachDämmungcm As Integer
        Public SteildachDämmunganteil As Integer
        Public Steildachtypologie As Integer
        Public Steildachuwert As Double
        Public ObersteGeschossdeckefläche As String
        Public ObersteGeschossdeckekonstruktion As Integer
        Public ObersteGeschossdeckeDämmungcm As Integer
        Public ObersteGeschossdeckeDämmunganteil As Integer
        Public ObersteGeschossdecketypologie As Integer
        Public ObersteGeschossdeckeuwert As Double
        Public Außenwandfläche As String
        Public Außenwandkonstruktion As Integer
        Public AußenwandDämmungcm As Integer
        Public AußenwandDämmunganteil As Integer
        Public Außenwandtypologie As Integer
        Public Außenwanduwert As Double
        Public Kellerdeckefläche As String
        Public Kellerdeckekonstruktion As Integer
        Public KellerdeckeDämmungcm As Integer
        Public KellerdeckeDämmunganteil As Integer
        Public Kellerdecketypologie As Integer
        Public Kellerdeckeuwert As Double
        Public Kellerwandfläche As String
        Public Kellerwandkonstruktion As Integer
        Public KellerwandDämmungcm As Integer
        Public KellerwandDämmunganteil As Integer
        Public Kellerwandtypologie As Integer
        Public Kellerwanduwert As Double
        Public Bodenplattefläche As String
        Public Bodenplattekonstruktion As Integer
        Public BodenplatteDämmungcm As Integer
        Public BodenplatteDämmunganteil As Integer
        Public Bodenplattetypologie As Integer
        Public Bodenplatteuwert As Double
        Public Fensterfläche As String
        Public Fensterkonstruktion As Integer
        Public Fensteruwert As Double
        Public IWUVerfahren As Boolean


        Public Heizungart As Integer
        Public Heizungtyp As Integer
        Public Heizungbaujahr As Integer
        Public Heizungbrennstoff As Integer
        Public Heizkreistemperatur As Boolean
        Public Zusatzheizung As Boolean
        Public Heizungverteilung As String
        Public HeizungverteilungJahr As Integer
        Public Heizungverteilunggedämmt As Boolean
        Public Heizungübergabe As Integer
        Public Pufferspeicher As Integer
        Public Pufferspeicherbaujahr As Integer
        Public Wasserart As Integer
        Public Wassertyp As Integer
        Public Wasserbaujahr As Integer
        Public Wasserbrennstoff As Integer
        Public Solaranlage As Boolean
        Public Wasserverteilung As Integer
        Public Wasserverteilungjahr As Integer
        Public Wasserverteilunggedämmt As Boolean
        Public Wasserspeicher As String
        Public Wasserspeicherort As Boolean

        'Kostenrechner
        Public KostenHeizöl As Double
        ''' <summary>
        ''' The fuel price fields from KostenHeizöl to KostenTeuerung are not set in Sub New, so a
        ''' new project starts with all of them at 0.0.
        ''' </summary>
        Public KostenErdgas As Double
        Public KostenFlüssiggas As Double
        Public KostenSteinkohle As Double
        Public KostenBraunkohle As Double
        Public KostenKoks As Double
        Public KostenPellets As Double
        Public KostenHolzhack As Double
        Public KostenStückholz As Double
        Public KostenKWKfossil As Double
        Public KostenKWKerneuerbar As Double
        Public KostenHWfossil As Double
        Public KostenHWerneuerbar As Double
        Public KostenStrom As Double
        Public KostenTeuerung As Double

        'Verbrauchswerte kalibrieren
        Public Verbrauch_Hzg_Diff As Double
        Public Verbrauch_Ww_Diff As Double
        'Checkbox 2.Verfahren
        Public CheckboxVerbrauch As Boolean

        'Sanierungsmassnahmen
        'modFlachdach
        Public mod_FlachdachDämmungcm As Integer
        Public mod_FlachdachWLG As Integer        '2=035,3=032,4=028/Vakuu
        'modSteildach
        Public mod_SteildachDämmungcm As Integer
        Public mod_SteildachWLG As Integer

        'modOberegeschoss
        Public mod_ObersteGeschossdeckeDämmungcm As Integer
        Public mod_ObersteGeschossdeckeWLG As Integer
        'modAußenwand
        Public mod_AußenwandDämmungcm As Integer
        Public mod_AußenwandWLG As Integer
        'modKellerdecke
        Public mod_KellerdeckeDämmungcm As Integer
        Public mod_KellerdeckeWLG As Integer
        'modKellerwand
        Public mod_KellerwandDämmungcm As Integer
        Public mod_KellerwandWLG As Integer
        'modBodenplatte
        Public mod_BodenplatteDämmungcm As Integer
        Public mod_BodenplatteWLG As Integer
        'modFenster
        Public mod_FensterUwert As Integer
        'Dichtkonzept
        Public mod_Dicht1 As Boolean
        Public mod_Dicht2 As Boolean
        Public mod_Dicht3 As Boolean
        'modHeizung
        Public mod_Heizungart As Integer
        ''' <summary>
        ''' The mod_ heating and water fields repeat the current-state fields one for one with the
        ''' same types.
        ''' </summary>
        Public mod_Heizungtyp As Integer
        Public mod_Heizungbaujahr As Integer
        Public mod_Heizungbrennstoff As Integer
        Public mod_Heizkreistemperatur As Boolean
        Public mod_Zusatzheizung As Boolean
        Public mod_Heizungverteilung As String
        Public mod_HeizungverteilungJahr As Integer
        Public mod_Heizungverteilunggedämmt As Boolean
        Public mod_Heizungübergabe As Integer
        Public mod_Pufferspeicher As Integer
        Public mod_Pufferspeicherbaujahr As Integer
        'modWasser

        Public mod_Wasserart As Integer
        Public mod_Wassertyp As Integer
        Public mod_Wasserbaujahr As Integer
        Public mod_Wasserbrennstoff As Integer
        Public mod_Solaranlage As Boolean
        Public mod_Wasserverteilung As Integer
        Public mod_Wasserverteilungjahr As Integer
        Public mod_Wasserverteilunggedämmt As Boolean
        Public mod_Wasserspeicher As String
        Public mod_Wasserspeicherort As Boolean

        'KostenSanierung
        Public Kosten_DA As Double 'Dach
        Public Kosten_OD As Double 'Obere Geschossdecke
        Public Kosten_AW As Double 'Aussenwand
        Public Kosten_FE As Double 'Fenster
        Public Kosten_KD As Double 'Kellerdecke
        Public Kosten_KW As Double 'Kellerwand
        Public Kosten_BP As Double 'Bodenplatte
        Public Kosten_LU As Double 'Lueften
        Public Kosten_HZ As Double 'Heizsystem
        Public Kosten_WW As Double 'Warmwassersystem
        ''' <summary>
        ''' Held as a plain number, 2.5 for the default, rather than as the fraction 0.025.
        ''' </summary>
        Public Kosten_Zins As Double 'Zinssatz(%)


    End Class
End Namespace
