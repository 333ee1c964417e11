Option Strict Off
Option Explicit On

Imports Holzernte.clsDB
Imports Holzernte.clsGlobal
Imports System.Text
Imports libHESchaft.SchaftForm
Imports libHESchaft.Rinde
Imports System.IO
Imports System.Data.OleDb
Imports libHESchaft

''' <summary>
''' Shared state, record structures and helper routines for the harvest calculation. Every field is
''' Shared, so all forms and calculations in the process read and write the same connections,
''' hashtables, flags and component instances, and nothing here locks them.
''' </summary>
Public Class clsGlobal
	
	''' <summary>
	''' Members start at 1, so a field or column left at its default 0 matches no member; the other
	''' enums in this class follow the same rule.
	''' </summary>
	Public Enum enuReportTyp As Integer
		''' <summary>
		''' Four values carry two names each, eight names in all, so Select Case or = tests by value
		''' treat VorkalkulationErgebnis and enuReportTyp1Sortenbericht alike. Turning a value back
		''' into a name with ToString or Enum.GetName may give either of its two names, so code that
		''' shows or stores the name instead of the number cannot rely on which one appears. A new
		''' report type needs a value other than 1 to 4, or it silently becomes another alias.
		''' </summary>
		VorkalkulationErgebnis = 1
		SerieErgebnis = 2
		HiebParameter = 3
        Sortentafel = 4
        ' The names formReport reads the same values by.
        enuReportTyp1Sortenbericht = VorkalkulationErgebnis
        enuReportTyp2Sorten_Klasse = SerieErgebnis
        enuReportTyp3Kurzholzbericht = HiebParameter
        enuReportTyp4Sortentafel = Sortentafel
    End Enum
    ''' <summary>
    ''' Starts as False and, being Shared, keeps whatever value was last set for the rest of the
    ''' process. FehlerAusgabe does not read this field; whether it shows a message box is decided
    ''' only by the flag passed in each call.
    ''' </summary>
    Public Shared flagErrorMsgBox As Boolean
    ''' <summary>
    ''' Path of the log file that ProtokollEintragSchreiben writes and FehlerAusgabe names in its
    ''' message box; it has to be set before the first entry is logged.
    ''' </summary>
    Public Shared LogDateiName As String
    ''' <summary>
    ''' Starts as Nothing and is not created anywhere in this class, so a caller has to assign a
    ''' clsHEError instance before calling members on it; calling them on Nothing throws
    ''' NullReferenceException.
    ''' </summary>
    Public Shared serieErrorListen As clsHEError
    ''' <summary>
    ''' These Boolean flags start False and, as Shared fields, keep the value a previous calculation
    ''' left in them. A second run in the same process therefore sees the settings of the first
    ''' unless it sets them again itself.
    ''' </summary>
    Public Shared bFlagIROM As Boolean
    Public Shared flagFStufeRechnen As Boolean
    Public Shared flagDBVersion82andHigher As Boolean = False

    ''' <summary>
    ''' All amounts are Single, which holds about seven significant decimal digits. From 131072
    ''' upward neighbouring Single values lie 1/64 apart, more than one cent, so amounts of that
    ''' size or sums that reach it cannot keep exact cents; 131072.01 is stored as 131072.015625.
    ''' </summary>
    Public Structure stcErloes
		Dim NettoErloes As Single
		Dim MwSt As Single
		Dim Skonto As Single
		Dim BruttoErloes As Single
		
		Dim PreisBetrag As Single
		''' <summary>
		''' Integer here, while stcHolzpreis.EinheitMengeID is a Short. Copying from that record
		''' into this one widens without loss; copying back is a narrowing conversion that Option
		''' Strict Off allows without a cast and that throws OverflowException for values above
		''' 32767.
		''' </summary>
		Dim EinheitMengeID As Integer
	End Structure
	
	'******************** Variablen für die Stammdaten
	Public Structure stcEnergieHolzNutz
		''' <summary>
		''' All three fields are Short. Under Option Strict Off a fractional value assigned to them
		''' is rounded to the nearest whole number with halves to even, so 12.5 stored in Dmax
		''' becomes 12 and 13.5 becomes 14; values outside -32768 to 32767 throw OverflowException.
		''' </summary>
		Dim DerbholzNutzung As Short
		Dim ReisigNutzung As Short
		Dim Dmax As Short
	End Structure
	
	''' <summary>
	''' A value type, so Equals compares the three fields and two keys built separately for the same
	''' Hieb, species and collective are equal, which lets the structure serve as a Hashtable key by
	''' value. The types Integer, Short, Short match the leading fields of stcSortiment and
	''' stcM6ModellBaum; stcKlPreis, stcZuAbschlag and stcHolzpreis hold IDBa and IDKollektiv as
	''' Integer, so filling this key from them narrows and throws OverflowException above 32767.
	''' </summary>
	Public Structure stcKeyKollektiv
		Dim IdHieb As Integer
		Dim IdBa As Short
		Dim IdKollektiv As Short
	End Structure
	
	''' <summary>
	''' Like every structure here it holds values, so assigning it copies all fields. A record read
	''' into a local variable, a For Each variable or unboxed from a Hashtable item is such a copy:
	''' counters and volumes changed on it stay in the copy until the whole record is written back
	''' to where it came from.
	''' </summary>
	Public Structure stcBaKollektiv
		Dim Ba As Short
		Dim Kollektiv As Short
		
		Dim SchaetzArtID As Short
		Dim KurvenNr As Short
		Dim MittlBHD As Single
		Dim Aushieb As Single
		
		Dim AushiebEinheitID As Short
		Dim HoehenArtID As Short
		Dim MittHoehe As Single
		Dim HoehenStufeID As Single
		Dim FormStufeID As Short
		Dim BHDMessHoehe As Single
		Dim Dg As Single
		Dim SL As Single
		Dim SLEinheitId As Short
		Dim BhdRundung As Short
		Dim XholzBHD As Short
		Dim XholzAnteil As Short
		Dim XholzLaenge As Single
		Dim M3_KbruchAnteil As Short
		Dim M3_BHDMin As Short
		Dim M3_AzopfMin As Short
		Dim M3_BHDMax As Short
		Dim M3_AzopfMax As Short
		Dim M3_Tlaenge As Single
		Dim M3_KroneNutz As Short
		Dim M3_MittlAzopf As Short
		Dim M3_GueteLaengeID As Short
		
		Dim AnzahlModellBaeume As Integer
		Dim AnzahlXLang As Integer
		Dim AnzMBnotStammholz As Integer
		Dim AnzahlStaemme As Integer
		Dim AnzahlStaemmeVerguetet As Integer
		Dim BhdMaxModellBaum As Short
		
		Dim M2AnzahlBaumStichprobe As Integer
		
		Dim M3VolAZopf_EfmmR As Single
		Dim M3VolAZopf_EfmoR As Single
	End Structure
	
	''' <summary>
	''' The type of the shared myHieb. AnzahlBaKollektive is a plain stored number; nothing in this
	''' class recounts it, so code that adds or removes a collective has to update it as well.
	''' </summary>
	Public Structure stcHieb
		Dim HiebID As Integer
		
		Dim ErhebungsArtID As Short
		Dim AnzProbe As Short
		Dim RadiusOrFlaecheID As Short 
		Dim Groesse As Single
		
		Dim AnzahlBaKollektive As Integer
		Dim HiebsFlaeeche As Single
		
		Dim M4_OptimierungsartID As Short
		Dim M4_SortierungsartID As Short
		Dim M4_EnergieHolzFlag As Boolean
	End Structure
	
	''' <summary>
	''' The first three fields repeat stcKeyKollektiv with the same types, so a key can be filled
	''' from them field by field without conversion. AnzahlStueck and AnzahlStueckLang are Single
	''' rather than whole numbers, so they can hold fractional counts, and sums over many entries
	''' carry Single rounding.
	''' </summary>
	Public Structure stcSortiment
		Dim IdHieb As Integer
		Dim IdBa As Short
		Dim IdKollektiv As Short
		
		Dim Id As Integer
		Dim BaumNr As Integer
		Dim BaumNrAnzahl As Integer
		
		Dim LosNr As Short
		Dim Laenge As Single
		Dim DmmR As Single
		Dim DmoR As Single
		Dim DzmR As Single
		Dim DzoR As Single
		''' <summary>
		''' Guete is Short here, while stcGueteAbschnitt.Guete and the Guete_ fields of ModellBaum
		''' are Integer; copying a grade from those into this field narrows, which Option Strict Off
		''' allows without a cast, and throws OverflowException above 32767.
		''' </summary>
		Dim Guete As Short
		Dim AnzahlStueck As Single
		Dim AnzahlStueckLang As Single
		Dim Volumen_mR As Single 'Vorrats-/Derbholzvolumen (in festen Masseinheiten)
		Dim Volumen_oR As Single 'Derbholzvolumen ohne Rinde (in festen Masseinheiten)
		
		Dim ESTKlasse As Short
		Dim HKSKlasse As Short
		Dim KurzHolz As Boolean

		'LosID ist in DMPY82 nur noch eine fortlaufende ganze Zahl
		Dim LosSorteID As Short
		Dim LosAbgelaengt As Boolean
		Dim LosEntrindet As Boolean
		Dim LosVermessen As Boolean
		
		Dim OptiWert As Single
		Dim Zugabe_cm As Single
		Dim BaumBHD_cm As Single '((Brusthöhendurchmesser des Baumes in diesem (Sorten-)Datensatz
		Dim BaumSL_m As Single '((Stockleistung) in m³/ha)
		Dim BaumHoehe_m As Single
		Dim BaumHoeheZopf_m As Single 'Baumhöhe abzgl. der Länge des überhaltenen Zopfes
		Dim BaumHoeheDgren_m As Single
		Dim BaumAZopf_cm As Single
		''' <summary>
		''' stcESTResSortenstueck carries a Lage field of the same Short type, so the value can be
		''' copied across unchanged.
		''' </summary>
		Dim Lage As Short 'XH-Lage in der Baumsektion (1,2)
		
		'Volumina und Durchmesser ohne Abzuschlagen:
		Dim DmmRoA As Single
		''' <summary>
		''' Each oA field pairs with the field of the same stem above: DmoRoA with DmoR,
		''' Volumen_mRoA with Volumen_mR, BaumHoeheZopfoA_m with BaumHoeheZopf_m and so on. The two
		''' members of a pair are independent fields; code that fills one and not the other leaves
		''' the other at 0.
		''' </summary>
		Dim DmoRoA As Single
		Dim Volumen_mRoA As Single
		Dim Volumen_oRoA As Single
		
		Dim BaumBHDoA_cm As Single
		Dim BaumHoeheoA_m As Single
		Dim BaumHoeheZopfoA_m As Single
		Dim BaumAZopfoA_cm As Single
		Dim Laenge_oA_m As Single

		' Biomasse (in Frischmasse):
		Dim Biomasse_mR_kg As Single
		''' <summary>
		''' Stored next to the volumes rather than derived from them; changing a volume field does
		''' not change these.
		''' </summary>
		Dim Biomasse_oR_kg As Single
	End Structure
	
	''' <summary>
	''' The keys have the same types as in stcSortiment, but BaumNr and BaumAnzahl are Short here,
	''' while stcSortiment.BaumNr and ModellBaum.BaumNr are Integer; tree numbers above 32767 throw
	''' OverflowException when copied in.
	''' </summary>
	Public Structure stcM6ModellBaum
		Dim IdHieb As Integer
		Dim IdBA As Short
		Dim IdKollektiv As Short
		Dim BaumNr As Short
		Dim BaumAnzahl As Short
		
		Dim SumVolVorrat_Vfm As Single 'Volumen mit und ohne RI (voraussichtl. für alle Stämme gleich)
		Dim SumVolDerb_EfmoR As Single 'Volumen mit und ohne RI (voraussichtl. für alle Stämme gleich)
		Dim SumVolAzopf_EfmoR As Single 'Volumen des Azopfes über Derbh.-Grenze
		
		Dim SumVolBaum_EfmmR As Single  'Gesamtvolumen des Baumes (incl. Azopf unter DG-R)
		Dim SortVol_mitNvD_EfmoR As Single  'Daten zum Erlösberechnungssortiment der Modellbäume
		Dim SortVol_ohneNvD_EfmoR As Single
		Dim SortVol_ohneNvD_EfmmR As Single
		
		Dim KSV_StueckzahlSTH As Short
		Dim KSV_StueckzahlKranAbgelaengt As Short
		Dim KSV_StueckzahlKranUnvermessen As Short
		
		Dim IdLaenge_BaumfallOderKran As Short
		
		Dim BaumBHD As Single
		Dim HksKlasse As Short
		Dim XHolzLang As Boolean
	End Structure
	
	''' <summary>
	''' mDmoR, mLaenge, SumVolumen and Guete recur with the same names and types in
	''' stcESTResSortenstueck, where Anzahl becomes SumAnzahl and the species, collective, HKS sort,
	''' lot and mBHDBaum fields give way to ESTKLasse, HKSKLasse and Lage.
	''' </summary>
	Public Structure stcESTSortenstueckXHolz
		Dim Anzahl As Single
		Dim BaumartID As Short
		Dim KollektivID As Short
		Dim HksSorteID As Short
		
		Dim Guete As Short
		Dim mDmoR As Single
		Dim mBHDBaum As Single
		
		Dim mLaenge As Single
		
		Dim SumVolumen As Single
		
		Dim LosNr As Short
	End Structure
	
	Public Structure stcESTResSortenstueck
		Dim ESTKLasse As Short
		Dim HKSKLasse As Short
		Dim Guete As Short
		
		Dim SumAnzahl As Single
		Dim mDmoR As Single
		Dim mLaenge As Single
		Dim SumVolumen As Single
		Dim Lage As Short
	End Structure
	
	Public Structure stcKSVSortenstueck
		Dim LosNr As Short
		Dim IDBa As Short
		Dim HksSorteID As Short
		
		Dim HKSKLasse As Short
		
		Dim Anzahl As Single

		Dim SumVol_EfmoR As Single
		''' <summary>
		''' The only reference field of the structure: it is Nothing in a new instance, so &amp;
		''' concatenation treats it as empty text, but calling a String method such as Trim or
		''' Length on it throws NullReferenceException.
		''' </summary>
		Dim SortimentName As String
	End Structure
	
	''' <summary>
	''' The class bounds are Short and hold whole numbers only, so a measured diameter such as 29.6
	''' is compared as a Single against them. The structure itself does not say whether bisDm_cm
	''' belongs to the class; code that classifies a diameter decides that, and two classes sharing
	''' a bound must agree on it. KlassenName is Nothing until set.
	''' </summary>
	Public Structure stcHandelsKlassen
		Dim IDKlasse As Short
		Dim KlassenName As String
		Dim DmMitRinde As Boolean
		Dim vonDm_cm As Short
		Dim bisDm_cm As Short
	End Structure
	
	''' <summary>
	''' BHDcmmR is a Short, so heights are listed per whole-number diameter; IdBhd is a separate
	''' Integer and is not derived from BHDcmmR.
	''' </summary>
	Public Structure stcHoehenListe
		Dim IdBhd As Integer
		Dim BHDcmmR As Short
		Dim Hoehe As Single
	End Structure
	
	''' <summary>
	''' stcHieb.M4_OptimierungsartID is a Short and compares with these Integer members without a
	''' cast under Option Strict Off. That field is not typed as this enum, so any Short, 4 or -1
	''' for example, can be stored there and then matches none of the three cases.
	''' </summary>
	Public Enum enuOptimierungsArt As Integer
		HksKlasse = 1
		ZopfPreis = 2
		Steuerwert = 3
	End Enum
	
	''' <summary>
	''' Its first five fields form the same key, with the same types, as stcZuAbschlag and the first
	''' five fields of stcHolzpreis, so a price, a surcharge and a wood price record for one Hieb,
	''' species, collective, lot and grade can be matched field by field without conversion. HKSKlID
	''' then picks the class within that key.
	''' </summary>
	Public Structure stcKlPreis
		Dim IDHieb As Integer
		Dim IDBa As Integer
		Dim IDKollektiv As Integer
		Dim IDLosNr As Short
		Dim IDGuete As Short
		Dim HKSKlID As Short
		Dim Preis As Single
	End Structure
	
	Public Structure stcZuAbschlag
		Dim IDHieb As Integer
		Dim IDBa As Integer
		Dim IDKollektiv As Integer
		Dim IDLosNr As Short
		Dim IDGuete As Short
		Dim IDZuAb As Short
		Dim Abschlag As Single
	End Structure
	
	''' <summary>
	''' FnGetAzopfDu reads a, b, c and d from the element whose index is the species group from
	''' ghtBAAufarbeitungsZopf and does not look at IdBa. IdBa therefore matters only to code that
	''' fills or searches the array, and an element placed at the wrong index is used for another
	''' group no matter what IdBa says.
	''' </summary>
	Public Structure stcKoeffAzopf
		Dim IdBa As Short
		''' <summary>
		''' Worked case for the formula in FnGetAzopfDu: with a = 0, b = 1, c = 0, d = -0.01 and a
		''' BHD of 30 it gives exp(ln 30 - 0.3) = 30 × 0.741 ≈ 22.2, returned as 22. Since d
		''' multiplies the BHD itself and not its logarithm, a negative d lowers the result more the
		''' larger the BHD.
		''' </summary>
		Dim a As Single
		Dim b As Single
		Dim c As Single
		Dim d As Single
	End Structure
	
	Public Enum enuEinsatzart As Integer
		Regie = 1
		Unternehmer = 2
    End Enum

    Public Enum enuKostenart As Integer
        Lohnkosten = 1
        Sachkosten = 2
        Fremdkosten = 3
        Nebenkosten = 4
    End Enum

    ''' <summary>
    ''' Its nine fields follow the ModellBaum biomass fields from BiomasseKompartimente_kg to
    ''' BiomasseNadeln_kg in order and type, but three names differ: BiomasseKompartimenteGesamt_kg
    ''' here is BiomasseKompartimente_kg there, and BiomasseStockrinde and BiomasseStockMitRinde
    ''' lack the _kg suffix used there. Structures of different types do not convert into each
    ''' other, so copying between them goes field by field.
    ''' </summary>
    Public Structure stcBiomasseKompartimente
        Dim BiomasseKompartimenteGesamt_kg As Single
        Dim BiomasseStock_kg As Single
        Dim BiomasseStockrinde As Single
        Dim BiomasseStockMitRinde As Single
        Dim BiomasseDerbGesamt_kg As Single
        Dim BiomasseRindeDerbGesamt_kg As Single
        Dim BiomasseDerbGesamtMitRinde_kg As Single
        Dim BiomasseNichtDerbMitRinde_kg As Single
        Dim BiomasseNadeln_kg As Single
	End Structure
	
	'******************************************************************************************
    '*************************** VARIABLEN für die AddIn-Einbindung **************************
    '******************************************************************************************
    Public Const constPI4 As Double = 7.85398151E-05 'Konstante, wird für Flächen nach dem Durchmesser gebraucht
    ''' <summary>
    ''' The Get...Komponente functions below pass these names to AssemblyCreateInstance together
    ''' with a DLL path; the Schaft, Rinde and FormQ03 names are all paired with strLibHESchaftDLL.
    ''' </summary>
    Public Const INTERFACESCHAFT As String = "libHESchaft.IfvaSchaftform"
    Public Const INTERFACERINDE As String = "libHESchaft.IfvaRinde"
    ''' <summary>
    ''' A name that no type in the DLL answers to is reported only through whatever
    ''' AssemblyCreateInstance returns or throws; the Get functions below pass that on unchanged and
    ''' catch nothing.
    ''' </summary>
    Public Const INTERFACEBHDVERTEIL As String = "libHEVerteilBHD.IfvaBHDVerteilung"
    Public Const INTERFACEHOEHENKURVEN As String = "libHEHoehen.IfvaHoehenkurven"
    Public Const INTERFACEENERGIEHOLZ As String = "libEnergieHolz.IfvaEnergieholz"
    Public Const INTERFACEENBIOMASSE As String = "libHEBiomasse.IfvaBiomasse"
    Public Const INTERFACEFormQ03 As String = "libHESchaft.IfvaFormQ03"
    Public Const INTERFACEEST As String = "libEST.IfvaEST"
    Public Const INTERFACEZBAUM As String = "libHEZBaum.IfvaZBaum"
	'******************************************************************************************
	'********************************** Formeigenschaften *************************************
	Public Enum enuGueteQualitaet As Integer
		''' <summary>
		''' Values rise as quality falls, from SehrGut 1 to SehrSchlecht 5, so a smaller number
		''' compares as the better grade and a test such as Guete &lt;= Gut selects the two best
		''' grades.
		''' </summary>
		SehrGut = 1
		Gut = 2
		Normal = 3
		Schlecht = 4
		SehrSchlecht = 5
	End Enum
	
	
	'***************************** Variablen für die Berechnung **************************
	Public Structure ModellBaum
		''' <summary>
		''' Hieb, Ba and Kollektiv match in type the IdHieb, IdBa and IdKollektiv fields of
		''' stcKeyKollektiv (Integer, Short, Short), so a key can be built from a tree record
		''' without conversion. Apart from the array field, every member is a plain value that is
		''' copied on assignment.
		''' </summary>
		Dim Id As Integer
		Dim Hieb As Integer
		
		Dim Ba As Short
		Dim Kollektiv As Short
		Dim Bhd As Single
		Dim Anzahl As Integer
		
		Dim Hoehe As Single
		Dim SL As Single
		
		Dim VolEfmmR As Single
		Dim VolEfmoR As Single
		Dim VolVfm As Single
		
		Dim D7 As Single
		Dim VolBaumEfmmR As Single
		
		''' <summary>
		''' RechneFormigkeitBaum delivers its form number as a Single with -1 for rejected trees;
		''' storing that output here without the test Formzahlberechnung_alt makes puts -1 into this
		''' field.
		''' </summary>
		Dim Formigkeitszahl As Single
		
		Dim Biomasse_kg As Single
	
		''' <summary>
		''' The _oA fields from here on are held separately from the fields without that suffix,
		''' such as Bhd, VolVfm and D7; setting one of them leaves its counterpart unchanged and at
		''' 0 until it is filled itself.
		''' </summary>
		Dim Bhd_oA As Single
		Dim BiomasseKompartimente_kg As Single
		Dim BiomasseStock_kg As Single
		Dim BiomasseStockrinde_kg As Single
		Dim BiomasseStockMitRinde_kg As Single
		Dim BiomasseDerbGesamt_kg As Single
		Dim BiomasseRindeDerbGesamt_kg As Single
		Dim BiomasseDerbGesamtMitRinde_kg As Single
		Dim BiomasseNichtDerbMitRinde_kg As Single
		Dim BiomasseNadeln_kg As Single
		Dim VolDerbEfmmR_oA As Single
		Dim VolDerbEfmoR_oA As Single
		Dim VolVfm_oA As Single
		Dim D7_oA As Single
		''' <summary>
		''' A Short, the type FnGetAzopfDu returns, so that result can be stored here without
		''' conversion, while HoeheAzopf beside it is a Single.
		''' </summary>
		Dim Azopf As Short
		Dim HoeheAzopf As Single
		Dim HoeheDerbholz As Single
		
		Dim VolAzopfmR As Single
		Dim VolAzopfoR As Single
		Dim GueteKollektiv As Short
		Dim AnzKbruch As Integer
		''' <summary>
		''' Kept apart from the Boolean fields Xlang and Kronenbruch further down; assigning one of
		''' them does not change the others, so code that sets the state of a tree keeps all three
		''' consistent itself.
		''' </summary>
		Dim ZustandGuete As enuZustand
		Dim AnzXholz As Integer
		Dim AnzXundKbruch As Integer
		Dim AnzM3Normal As Integer
		
		Dim GueteIL As Short
		Dim AnzILzuviel As Short
		Dim GueteILindex As Short
		
		Dim BaumNr As Integer
		Dim BHDKollektiv As Integer
		Dim Xlang As Boolean
		Dim XholzLaenge As Single
		Dim Kronenbruch As Boolean
		''' <summary>
		''' Guete_1 to Guete_3 come with only Laenge_1 and Laenge_2, so the third grade has no
		''' length field of its own in this record.
		''' </summary>
		Dim Guete_1 As Integer
		Dim Laenge_1 As Single
		Dim Guete_2 As Integer
		Dim Laenge_2 As Single
		Dim Guete_3 As Integer
		Dim KronenNutzungsGrad As Short
		Dim HoeheAkt As Single
		Dim AbschnittAkt As Short
		''' <summary>
		''' Nothing ties this count to the size of Abschnitt: the array keeps the bounds of its last
		''' ReDim. A loop over Abschnitt from 0 to AnzahlGueteAbschnitte - 1 throws
		''' IndexOutOfRangeException when the count is larger than the array's length, and skips
		''' entries without notice when it is smaller.
		''' </summary>
		Dim AnzahlGueteAbschnitte As Short
		''' <summary>
		''' Array fields start as Nothing and must be sized with ReDim before use. Copying a
		''' ModellBaum copies only the array reference, so both copies then share and change the
		''' same segments.
		''' </summary>
		Dim Abschnitt() As stcGueteAbschnitt
		
		Dim AnzahlSortimentAkt As Short
		Dim AnzahlStammholz As Short
		Dim FlagSTHStueck As Boolean
		Dim FlagILStueck As Boolean
	End Structure
	
	''' <summary>
	''' The structure does not keep HoeheUnten below HoeheOben; code that derives a section length
	''' as HoeheOben - HoeheUnten relies on whoever filled the record to have kept that order, and
	''' gets a negative length otherwise.
	''' </summary>
	Public Structure stcAbschnitt
		Dim DuOben As Single
		Dim DuUnten As Single
		Dim HoeheUnten As Single
		Dim HoeheOben As Single
		''' <summary>
		''' AnzahlGueteAbschnitte is a Short here, in ModellBaum and in the shared
		''' shtAnzahlGueteAbschnitte; the three are separate values and a change to one is not
		''' copied to the others.
		''' </summary>
		Dim AnzahlGueteAbschnitte As Short
		''' <summary>
		''' Same rule as ModellBaum.Abschnitt: Nothing until sized, and shared by every copy of the
		''' structure.
		''' </summary>
		Dim GueteAbschnitt() As stcGueteAbschnitt
		Dim AnzahlproBhdStufe As Short
	End Structure
	
	''' <summary>
	''' The crown-break states are exactly the even values 2, 4 and 6, each one above the matching
	''' state without crown break.
	''' </summary>
	Public Enum enuZustand As Short
		''' <summary>
		''' The six values split into two independent parts: (value - 1) \ 2 gives 0 for Normal and
		''' Kronenbruch, 1 for the two XholzKurz states and 2 for the two XholzLang states, and
		''' (value - 1) Mod 2 gives 1 exactly for the crown-break states. A new member keeps this
		''' decomposition only if it follows the same pairing.
		''' </summary>
		Normal = 1
		Kronenbruch = 2
		XholzKurz = 3
		XholzKurzUndKronenbruch = 4
		XholzLang = 5
		XholzLangUndKronenbruch = 6
	End Enum
	
	''' <summary>
	''' Shares its first five key fields with stcKlPreis and stcZuAbschlag. Kaeufer is the only
	''' reference field and is Nothing until set, and FlagDPreis starts False in a new instance.
	''' </summary>
	Public Structure stcHolzpreis
		Dim IDHieb As Integer
		Dim IDBa As Integer
		Dim IDKollektiv As Integer
		
		Dim IDLosNr As Short
		Dim IDGuete As Short
		
		Dim Kaeufer As String
		
		Dim EinheitMengeID As Short
		Dim EinheitErloesID As Short
		
		Dim FlagDPreis As Boolean
		
		Dim DPreis As Single
		Dim Skonto_pz As Single
		Dim Mwst_pz As Single
	End Structure
	
	Public Structure stcFormStufe
		Dim IdBa As Short
		Dim AnzahlBHD As Integer
		Dim BHDmittel As Single
		
		Dim MittlFormigkeitZahl As Single
	End Structure
	'Structure für die M4-Funktion
	Public Structure stcGueteAbschnitt
		''' <summary>
		''' GueteLaenge is a separate stored value; changing HoeheAnfang or HoeheEnde does not
		''' change it.
		''' </summary>
		Dim HoeheAnfang As Single
		Dim HoeheEnde As Single
		Dim Guete As Integer
		Dim GueteLaenge As Single
		Dim GueteIL As Integer
    End Structure

    ''' <summary>
    ''' Only two members. FnFaktorKroneAnteilNV also works with exactly two groups, but it takes its
    ''' group from ghtBANVDerbholz and does not use this enum, so a value from one cannot be assumed
    ''' to equal the other.
    ''' </summary>
    Public Enum enuNbLb As Integer
		Nadelholz = 1
		Laubholz = 2
	End Enum
    ''' <summary>
    ''' The message and window texts built in this class are fixed German strings and do not change
    ''' with this value.
    ''' </summary>
    Public Shared shtgSprache As Short = 1 'Sprache, 1=deutsch, 2=englisch etc...
    ''' <summary>
    ''' Shared and writable. The default of 3 equals the number of Guete_ fields in ModellBaum.
    ''' </summary>
    Public Shared shtAnzahlGueteAbschnitte As Short = 3 'a3
    ''' <summary>
    ''' intgIDHieb is a separate field from myHieb.HiebID; writing one does not update the other.
    ''' </summary>
    Public Shared intgIDHieb As Integer
    Public Shared intgIDHerkunft As Integer
    Public Shared intgIDFBNummer As Integer
    '******************************************************************************************
    '******************************************************************************************
    'Objekt der libHESchaft, wird als Addin ausgeführt
    Public Shared libSchaft As libHESchaft.SchaftForm
    ''' <summary>
    ''' Unlike libSchaft, which RechneFormigkeitBaum fills on first use, nothing in this class
    ''' assigns libRinde; GetRindenKomponente returns a fresh result on each call without storing it
    ''' here, so this field stays Nothing until some caller sets it.
    ''' </summary>
    Public Shared libRinde As libHESchaft.Rinde
    'Datenbankverbindung zum Hieb
    Public Shared cnnDbHieb As OleDbConnection
    'Datenbankverbindung zur Workdatenbank
    Public Shared cnnDbWork As OleDbConnection
    ''' <summary>
    ''' FnGetAzopfDu uses this as the lower bound for both the BHD it receives and the top diameter
    ''' it returns. Its default is 0, so it has to be set before that function runs.
    ''' </summary>
    Public Shared sngDerbholzgrenze_cmmR As Single 'da der Eichenzopf bsw. unterschiedlich schlanker ist(,dies erlaubt),
    'als der Buchenzopf, zuerst unterscheiden nach Baumarten, die sich aus den Baumart als Integer, in Eichenbäume(1)
    'und Sonstige(2-Bu) teilen lassen. Dann wieder nach Def. ZP-Dm lt. "Richtlinie..." S.5.
    Public Const constStammholzKurz As Single = 8.0#
    ''' <summary>
    ''' Const values are copied into the code that uses them at compile time, including code in
    ''' other assemblies that reference this class, so a change to 7.0 or 8.0 reaches those only
    ''' after they are rebuilt.
    ''' </summary>
    Public Const constILKurz As Single = 7.0#
    ''' <summary>
    ''' A structure: assigning myHieb to a local variable copies it, and changes to that copy do not
    ''' reach this field.
    ''' </summary>
    Public Shared myHieb As clsGlobal.stcHieb
    '****************************************************************************************
    'Einzelsystem: Speicherung der gruppierten Einzelbäume in BaumartenKollektiven:
    Public Shared ghtBAKrone As Hashtable
    ''' <summary>
    ''' All these tables start as Nothing and are not created in this class. Items come back as
    ''' Object and are converted implicitly under Option Strict Off; a missing key returns Nothing,
    ''' which converts to 0. Keys are compared by type as well as value, so an entry stored under
    ''' the Integer 3 is not found by a lookup with the Short 3; the readers in this class look
    ''' species up as Short, so entries have to be stored with Short keys to be found.
    ''' </summary>
    Public Shared ghtBABDAT As Hashtable
    Public Shared ghtBAHoehenkurve As Hashtable
    Public Shared ghtBABHDKurve As Hashtable
    Public Shared ghtBAMesszahl As Hashtable
    Public Shared ghtBAEST1 As Hashtable
    Public Shared ghtBAEST2 As Hashtable
    Public Shared ghtBAGewicht As Hashtable
    Public Shared ghtBAmRdmBHD As Hashtable
    Public Shared ghtBAEHolz As Hashtable
    Public Shared ghtBABWI As Hashtable
    ''' <summary>
    ''' Of these tables, this class reads ghtBAFormigkeit and ghtBASchaftform in
    ''' RechneFormigkeitBaum, ghtBAAufarbeitungsZopf in FnGetAzopfDu and ghtBANVDerbholz in
    ''' FnFaktorKroneAnteilNV; the others are only cleared here, in DeleteBAHashtables.
    ''' </summary>
    Public Shared ghtBAFormigkeit As Hashtable
    Public Shared ghtBASchaftform As Hashtable
    Public Shared ghtBAAufarbeitungsZopf As Hashtable
    Public Shared ghtBANVDerbholz As Hashtable
    Public Shared ghtBAAstdurchmesser As Hashtable
    Public Shared ghtBAHoehenstufe As Hashtable
    Public Shared ghtBARinde As Hashtable
    Public Shared ghtBAGerm As Hashtable
    Public Shared ghtBAFranz As Hashtable
    Public Shared ghtBAEngl As Hashtable
    Public Shared ghtBANbLb As Hashtable
    Public Shared ghtBAH2oGehaltLutro As Hashtable
    Public Shared ghtBAH2oGehaltFrisch As Hashtable
    '****************************************************************************************
    Public Shared Sub ProtokollEintragSchreiben(ByVal strLogEintrag As String)
        ' Each call appends one entry. Every exception thrown inside, including one for a missing
        ' or locked log file, ends in one of the two message boxes below and goes no further, so
        ' callers never learn from an exception that an entry was lost.
        Try
            'Writing to a text file:
            Dim myTracer As New TextWriterTraceListener(LogDateiName, "Report")
            ' Trace.Listeners is one process-wide collection, so while the listener is in it the
            ' entry also goes to every other registered listener, such as the DefaultTraceListener
            ' present by default.
            Trace.Listeners.Add(myTracer)
            Try
                Trace.WriteLine(strLogEintrag)
                Trace.Flush()
                ' Trace.Close closes every listener in Trace.Listeners, not only myTracer, so any
                ' other listener registered elsewhere in the process is closed here too.
                Trace.Close()
            Finally
                ' Removing the listener in Finally keeps the shared collection from gaining one
                ' closed listener per call when WriteLine or Flush throws.
                Trace.Listeners.Remove(myTracer)
            End Try
        Catch IOEx As System.IO.FileNotFoundException
            ' If LogDateiName is still Nothing, the message shows an empty name, because & treats
            ' Nothing as empty text.
            MsgBox("Log-Datei " & LogDateiName & " wurde nicht gefunden! (clsGlobal.ProtokollEintragSchreiben)")
        Catch ex As Exception
            ' The message box is modal, so a failing log blocks the calling code until it is
            ' closed, once for every entry that fails.
            MsgBox("unbehandelter Fehler in clsGlobal.ProtokollEintragSchreiben. Fehlerprotokollierung defekt.")
        End Try
    End Sub
    '---------------------------------------------------------------------------------------------
    Public Shared Function AdReaderTest() As Boolean
        ' Only the first subkey name under this key is used; with several subkeys the others are
        ' never examined, so the result depends on which name GetSubKeyNames returns first.
        Dim softRegSchluessel As String = "SOFTWARE\Adobe\Acrobat Reader"
        Dim strSub As String
        Try
            ' OpenSubKey opens read-only and returns Nothing for an absent key. GetSubKeyNames on
            ' Nothing then throws NullReferenceException, and an empty subkey list throws
            ' IndexOutOfRangeException at index 0; the Catch below turns both into False. In a
            ' 32-bit process Registry.LocalMachine shows the 32-bit registry view, in a 64-bit
            ' process the 64-bit view, so the result can depend on how the program is built.
            Using keyReader As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(softRegSchluessel)
                strSub = keyReader.GetSubKeyNames()(0).ToString
            End Using
            ' GetValue(Nothing) reads the unnamed default value of the InstallPath key.
            Using keyPfad As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(softRegSchluessel & "\" & strSub & "\InstallPath")
                ' A missing InstallPath key or an unset default value also ends in the Catch,
                ' because ToString is then called on Nothing.
                Dim strAdProgrammOrdner As String = keyPfad.GetValue(Nothing).ToString
                ' Only the presence of the executable is tested; its version is not.
                AdReaderTest = IO.File.Exists(System.IO.Path.Combine(strAdProgrammOrdner, "AcroRd32.exe"))
            End Using
        Catch
            ' Every failure gives False, so the caller cannot tell a missing reader from a
            ' registry that could not be read.
            AdReaderTest = False
        End Try
    End Function
    '---------------------------------------------------------------------------------------------
    Public Shared Sub FehlerAusgabe(ByVal myException As System.Exception, ByVal flagAusgabeMsgBox As Boolean)
        ' The text is assembled before anything is written, and it calls ToString on TargetSite
        ' and StackTrace. Both are Nothing for an exception object that was created but never
        ' thrown, so myException has to come from a Catch; otherwise this line throws
        ' NullReferenceException back to the caller and neither the entry nor the message box
        ' appears. Only the time of day is logged, in the current culture's format, so entries
        ' from different days carry no date.
        ProtokollEintragSchreiben(Now.ToLongTimeString & " - Fehler !" & vbNewLine _
            & " Meldung: " & myException.Message & vbNewLine _
            & " Quelle:" & vbTab & myException.Source & vbNewLine _
            & " Methode:" & vbTab & myException.TargetSite.ToString & vbNewLine _
            & " Stack:" & vbNewLine _
            & " Fehler" + myException.StackTrace.ToString
        )
        ' The flag controls only the message box; the log entry is written first in either case.
        ' MsgBox is modal, so with the flag set the caller waits until the box is closed.
        If flagAusgabeMsgBox = True Then
            MsgBox("unbehandelter Fehler: " & vbNewLine & myException.Message & vbNewLine & "Details siehe Fehlerprotokolldatei " & LogDateiName)
        End If
    End Sub
    '------------------------------------------------------------------------------------------------
    Public Shared Sub ErzeugeTextdatei(ByVal pfad As String, ByVal dateiname As String, ByVal dateiInhalt As String)
        ' Adds a backslash only when pfad does not already end in one: "Export" and "Export\" both
        ' lead to "Export\liste.txt". A pfad of Nothing throws NullReferenceException here.
        Dim strFs As String = String.Empty
        If pfad.EndsWith("\") = False Then strFs = "\"
        ' File.Create overwrites an existing file of that name and throws
        ' DirectoryNotFoundException when the folder is missing; nothing in this method catches,
        ' so such exceptions reach the caller.
        Dim fs1 As FileStream = File.Create(pfad + strFs + dateiname)
        ' GetBytes never emits the byte order mark, even though the encoding is built with it, so
        ' the file starts directly with the encoded text.
        Dim bytesM1 As Byte() : bytesM1 = New UTF8Encoding(True).GetBytes(dateiInhalt)
        ' All bytes go out in one Write call, and an empty dateiInhalt gives a file of length 0. A
        ' dateiInhalt of Nothing makes GetBytes above throw ArgumentNullException after
        ' File.Create has already created the empty file.
        fs1.Write(bytesM1, 0, bytesM1.Length)
        fs1.Close()
    End Sub
    '------------------------------------------------------------------------------------------------
    Public Shared Function AccessDatabaseEngineInstalled() As Boolean
        ' Checks only that the ACE 12.0 OLE DB provider is registered as a COM class for the
        ' running process; no connection is opened and no other provider version is tried, so a
        ' machine with only a different ACE version gives False.
        Dim rc As Boolean = False
        ' This overload returns Nothing for an unknown ProgID instead of throwing, so a plain
        ' Nothing test is enough.
        Dim objType As Type = Type.GetTypeFromProgID("Microsoft.ACE.OLEDB.12.0")
        If Not objType Is Nothing Then rc = True
        AccessDatabaseEngineInstalled = rc
    End Function
    '-----------------------------------------------------------------------------------------------
    Public Shared Function GetRindenKomponente() As Object
        ' Every Get...Komponente function creates its own clsAssemblyLaden and returns whatever
        ' AssemblyCreateInstance gives, typed as Object; this class keeps none of the results
        ' except where RechneFormigkeitBaum stores the shaft component in libSchaft. Calls made on
        ' the result are late bound under Option Strict Off, so a misspelled member fails only at
        ' run time.
        Dim myAsmbHandler As New clsAssemblyLaden
        GetRindenKomponente = myAsmbHandler.AssemblyCreateInstance(strLibHESchaftDLL, INTERFACERINDE)
    End Function
    '-----------------------------------------------------------------------------------------------
    Public Shared Function GetFormQ03Komponente() As Object
        Dim myAsmbHandler As New clsAssemblyLaden
        GetFormQ03Komponente = myAsmbHandler.AssemblyCreateInstance(strLibHESchaftDLL, INTERFACEFormQ03)
    End Function
    '-----------------------------------------------------------------------------------------------
    Public Shared Function GetSchaftkomponente() As Object
        Dim myAsmbHandler As New clsAssemblyLaden
        ' RechneFormigkeitBaum assigns this Object to libSchaft, declared as
        ' libHESchaft.SchaftForm; under Option Strict Off that conversion is checked at run time
        ' and throws InvalidCastException if the returned object is not a SchaftForm.
        GetSchaftkomponente = myAsmbHandler.AssemblyCreateInstance(strLibHESchaftDLL, INTERFACESCHAFT)
    End Function
    '-----------------------------------------------------------------------------------------------
    Public Shared Function GetBHDVerteilkomponente() As Object 'libHEVerteilBHD.IfvaBHDVerteilung
        Dim myAsmbHandler As New clsAssemblyLaden
        GetBHDVerteilkomponente = myAsmbHandler.AssemblyCreateInstance(strLibHEBhdVerteilDLL, INTERFACEBHDVERTEIL)
    End Function
    '-----------------------------------------------------------------------------------------------
    Public Shared Function GetHoehenkurvenKomponente() As Object
        Dim myAsmbHandler As New clsAssemblyLaden
        ' CheckKomponentenOK loads only this component, so its success says nothing about the
        ' other libraries.
        GetHoehenkurvenKomponente = myAsmbHandler.AssemblyCreateInstance(strLibHEHoehenkurvenDLL, INTERFACEHOEHENKURVEN)
    End Function
    '-----------------------------------------------------------------------------------------------
    Public Shared Function GetEnergieholzKomponente() As Object
        Dim myAsmbHandler As New clsAssemblyLaden
        GetEnergieholzKomponente = myAsmbHandler.AssemblyCreateInstance(strLibHEEnergieholzDLL, INTERFACEENERGIEHOLZ)
    End Function
    '-----------------------------------------------------------------------------------------------
    Public Shared Function GetBiomasseKomponente() As Object
        Dim myAsmbHandler As New clsAssemblyLaden
        GetBiomasseKomponente = myAsmbHandler.AssemblyCreateInstance(strLibHEBiomasseDLL, INTERFACEENBIOMASSE)
    End Function
    '-----------------------------------------------------------------------------------------------
    Public Shared Function GetESTKomponente() As Object
        Dim myAsmbHandler As New clsAssemblyLaden
        GetESTKomponente = myAsmbHandler.AssemblyCreateInstance(strLibHEEstDLL, INTERFACEEST)
    End Function
    '****************************************************************************************
    '****************************** FORMIGKEITSZAHLEN *************************************
    '****************************************************************************************

    Public Shared Sub Formzahlberechnung_alt(ByRef strMsg As String)
        '--------------------------------------------------------------------------
        'FUNKTION: Berechnung der Formigkeitszahlen für Baummodelle aus alter DB-Version(kein Schaftausdrücken l.)
        'Vorläufer ist RechneFormigkeitbaum / Berechnung wurde im Rahmen der Aufräumarbeiten eingestellt
        '--------------------------------------------------------------------------
        If libSchaft IsNot Nothing Then
            ' Recomputes IDFormigkeit and FormigkeitZahl for every row of IniM0FormigkeitBaum and
            ' writes them back. strMsg is set only on failure and left untouched on success, so
            ' the caller should clear it beforehand to tell the two apart. Open is outside the Try
            ' blocks, so a failure to open the connection goes to the caller instead of into
            ' strMsg.
            Dim strSQL = "SELECT IDBa, BHD, D7, H, Bemerkung, EingabeDatum, IDFormigkeit, FormigkeitZahl FROM IniM0FormigkeitBaum ORDER BY IDBa"
            ' Fill opens a closed connection itself and closes it again, but leaves an already
            ' open one open; because the code below opens cnnDbHieb explicitly, it also has to
            ' close it after Fill.
            Dim dtAdapter = New OleDb.OleDbDataAdapter(strSQL, cnnDbHieb)
            ' When Update runs, the builder generates the UPDATE statement from this SELECT. That
            ' requires the selected columns to include the table's primary key or a unique column.
            Dim cmdBuilder As OleDb.OleDbCommandBuilder = New OleDbCommandBuilder(dtAdapter)
            ' Fill and Update below both address the table as Formigkeit; the two names have to
            ' match, or Update finds no table of that name and throws.
            Dim dataset As DataSet = New DataSet("Formigkeit")
            '#DB
            If cnnDbHieb.State = ConnectionState.Closed Then cnnDbHieb.Open()
            ' Reached with any state other than Open, for example a connection left Broken, the
            ' method returns without computing anything and without touching strMsg.
            If cnnDbHieb.State = ConnectionState.Open Then
                Try
                    ' All rows are loaded into memory at once; the ORDER BY only fixes the loop
                    ' order by species.
                    dtAdapter.Fill(dataset, "Formigkeit")
                    ' The filled DataSet is disconnected, so the connection is closed while rows
                    ' are computed and reopened only for the write-back.
                    cnnDbHieb.Close()
                    ' The rows reached through this reference are the same DataRow objects the
                    ' DataSet holds, so edits made on them are what Update sees.
                    Dim datatable = dataset.Tables("Formigkeit")
                    Dim datarow As DataRow
                    Dim i As Integer
                    Dim idba As Integer
                    Dim bhd_cm As Single
                    Dim d07_cm As Single
                    Dim h_m As Single
                    Dim idform As Integer
                    Dim formzahl As Single
                    ' A DBNull in BHD, D7 or H fails the implicit conversion. The Catch then
                    ' reports the whole run as failed and no row is written, because Update only
                    ' comes after the loop.
                    For i = 0 To datatable.Rows.Count - 1
                        datarow = datatable.Rows(i)
                        ' IDBa is read into an Integer; RechneFormigkeitBaum converts it to Short
                        ' for the table lookups, which throws OverflowException above 32767.
                        idba = datarow.Item("IDBa")
                        bhd_cm = datarow.Item("BHD")
                        d07_cm = datarow.Item("D7")
                        h_m = datarow.Item("H")
                        ' libSchaft is already set when this loop runs, because the whole method
                        ' is guarded by that test, so the lazy creation inside
                        ' RechneFormigkeitBaum does not happen on this path.
                        RechneFormigkeitBaum(idba, bhd_cm, d07_cm, h_m, idform, formzahl)
                        ' Rows the shaft model rejected keep their stored values and stay
                        ' unmodified, so Update leaves them alone.
                        If formzahl <> -1 And idform <> -1 Then
                            ' BeginEdit holds both assignments as one proposed change that EndEdit
                            ' commits together, so IDFormigkeit and FormigkeitZahl change at once;
                            ' after EndEdit the row state is Modified.
                            datarow.BeginEdit()
                            datarow.Item("IDFormigkeit") = idform
                            datarow.Item("FormigkeitZahl") = formzahl
                            datarow.EndEdit()
                        End If
                    Next i
                Catch ex As Exception
                    ' The message carries only the exception text; the row at which the loop
                    ' stopped is not recorded.
                    strMsg = "Dataset FORMIGKEIT nicht gefüllt. " & ex.Message
                    ' When Fill itself threw, the connection opened above is still open, so this
                    ' Close matters; after the Close that follows Fill it is skipped.
                    If cnnDbHieb.State = ConnectionState.Open Then cnnDbHieb.Close()
                    ' Exit Sub leaves before the write-back, so the edits already made to earlier
                    ' rows are dropped with the DataSet.
                    Exit Sub
                End Try
                ' Update would open a closed connection by itself; opening it here keeps it open
                ' until the explicit Close below.
                If cnnDbHieb.State = ConnectionState.Closed Then cnnDbHieb.Open()
                ' The command builder's UPDATE compares the original column values in its WHERE
                ' clause, so a row changed by another process since Fill affects no row and raises
                ' DBConcurrencyException. Rows go out one statement at a time without a
                ' transaction, so on such a failure the rows before it are already saved and the
                ' rest are not.
                Try
                    ' Only the rows edited in the loop are sent.
                    dtAdapter.Update(dataset, "Formigkeit")
                Catch ex As Exception
                    strMsg = "Dataset-Änderungen nicht in DB schreibbar. " & ex.Message
                    If cnnDbHieb.State = ConnectionState.Open Then cnnDbHieb.Close()
                    Exit Sub
                End Try
                If cnnDbHieb.State = ConnectionState.Open Then cnnDbHieb.Close()
                cmdBuilder.GetUpdateCommand()
            End If
        End If
    End Sub
    '-------------------------------------------------------------------------------------------
    Public Shared Sub RechneFormigkeitBaum(ByVal intBA As Integer, ByVal sngBhd_cm As Single, ByVal sngD7_cm As Single, ByVal sngH_m As Single, ByRef intIDForm As Integer, ByRef sngFormZahl As Single)
        'FUNKTION: Berechnung der Formigkeitszahl je Einzelbaum
        Dim intKollektivID As Integer = ghtBAFormigkeit.Item(CType(intBA, Short))
        ' Form number for one tree. The shaft model is loaded with the tree's diameters and height
        ' and then asked for the form class and number. Species are looked up as Short, as in the
        ' line above; a species missing from either table becomes 0 and is passed on as such.
        Dim intSchaftFormID As Integer = ghtBASchaftform.Item(CType(intBA, Short))
        ' intErr starts at 0 and is read only after SetSchaft; a 0 that SetSchaft leaves unchanged
        ' counts as success by the test below.
        Dim intErr As Integer
        ' The fixed values 1.3 and 7.0 are handed to SetSchaft next to the two measured diameters;
        ' changing them changes every form number computed here.
        Dim sngISP As Single = 1.3
        Dim sngD7 As Single = 7.0
        ' The instance is kept in the shared field, so later calls and Formzahlberechnung_alt
        ' reuse it.
        If libSchaft Is Nothing Then
            ' If GetSchaftkomponente returns Nothing, libSchaft stays Nothing and SetSchaft below
            ' throws NullReferenceException, which this routine does not catch; the next call
            ' tries the load again.
            libSchaft = GetSchaftkomponente()
        End If
        ' libSchaft is one shared instance, so the SetSchaft call and the following
        ' Formigkeitszahl call belong together for one tree; any other use of libSchaft from
        ' another form or thread could fall between the two.
        libSchaft.SetSchaft(intSchaftFormID, sngBhd_cm, sngISP, sngD7_cm, sngD7, sngH_m, intErr)
        ' Zero and negative error codes count as success; only positive codes lead to the -1
        ' result.
        If intErr <= 0 Then
            ' Only this call receives the collective ID from ghtBAFormigkeit; SetSchaft gets the
            ' shaft form ID from ghtBASchaftform instead.
            libSchaft.Formigkeitszahl(intKollektivID, intIDForm, sngFormZahl)
        Else
            ' -1 in both outputs is the failure signal that Formzahlberechnung_alt tests before
            ' writing a row.
            intIDForm = -1
            sngFormZahl = -1
        End If
    End Sub
    '****************************************************************************************
    Public Shared Function CheckKomponentenOK() As Boolean
        ' The instance is created only for the test and then dropped, so a later use loads the
        ' component again. An exception from the loader is not caught here and reaches the caller
        ' instead of a False.
        Dim objInstance1 As Object = Holzernte.clsGlobal.GetHoehenkurvenKomponente()
        Return objInstance1 IsNot Nothing
        '--------------------------------------------------------------
    End Function
    '****************************************************************************************
    Public Shared Function FnWaldRundung(ByVal MittenDu As Boolean, ByVal du_cm As Single, ByVal HksSorte As Short) As Single
        'Funtion: einführung der Waldrundung zuzüglich 5 mm
        If HksSorte < 3 Then
            ' Only HksSorte values below 3 are reduced; 3 and above return du_cm unchanged. A mid
            ' diameter of 20 cm or more loses 0.75 cm and every other diameter loses 0.5 cm: 24.3
            ' as mid diameter gives 23.55, 19.8 as mid diameter gives 19.3, and 24.3 not taken as
            ' mid diameter gives 23.8.
            If du_cm >= 20 And MittenDu = True Then
                ' Exactly 20 already counts: 20.0 as mid diameter gives 19.25. The subtraction
                ' runs in Double because 0.75 is a Double literal, and CType returns the result to
                ' Single.
                FnWaldRundung = CType(du_cm - 0.75, Single)
            Else
                ' Nothing bounds the result from below: 0.3 gives -0.2 and 0 gives -0.5.
                FnWaldRundung = CType(du_cm - 0.5, Single)
            End If
        Else
            FnWaldRundung = CType(du_cm, Single)
        End If
    End Function
    '****************************************************************************************
    Public Shared Sub DeleteBAHashtables()
        ' Clear empties each table but keeps the Hashtable objects, so references to them held
        ' elsewhere stay valid and see the tables empty. If one table is still Nothing, Clear on
        ' it throws NullReferenceException and the tables after it in this list keep their
        ' entries.
        ghtBAKrone.Clear()
        ghtBABDAT.Clear()
        ghtBAHoehenkurve.Clear()
        ghtBABHDKurve.Clear()
        ghtBAMesszahl.Clear()
        ghtBAEST1.Clear()
        ghtBAEST2.Clear()
        ghtBAGewicht.Clear()
        ghtBAmRdmBHD.Clear()
        ghtBAEHolz.Clear()
        ghtBABWI.Clear()
        ghtBAFormigkeit.Clear()
        ghtBASchaftform.Clear()
        ghtBAAufarbeitungsZopf.Clear()
        ghtBANVDerbholz.Clear()
        ghtBAAstdurchmesser.Clear()
        ghtBAHoehenstufe.Clear()
        ghtBARinde.Clear()
        ghtBAGerm.Clear()
        ghtBAFranz.Clear()
        ghtBAEngl.Clear()
        ghtBANbLb.Clear()
        ghtBAH2oGehaltLutro.Clear()
        ' ghtBAH2oGehaltFrisch is the last declared table; a table added to the declarations has
        ' to be added to this list as well, or it keeps its entries across this reset.
        ghtBAH2oGehaltFrisch.Clear()
    End Sub
    '****************************************************************************************
    Public Shared Function FnFaktorKroneAnteilNV(ByVal mNvD As Single(,,), ByVal DuAZopf As Single, _
                                                 ByVal sngBhd_cm As Single, _
                                                 ByVal shtBaumart As Short, ByVal VolBaumVfm As Single, ByVal VolKroneEfmmR As Single) As Single
        'DuAzopf bis max. 40, Bhd max 60
        Dim sngBhd As Single
        ' Share of the crown volume that is non-merchantable wood, as a factor from 0 to 1. The
        ' table value is interpolated linearly over BHD between neighbouring even rows and taken
        ' at the whole-number part of DuAZopf without interpolation. Both inputs are clamped to
        ' the table range first; DuAZopf is ByVal, so the clamp does not reach the caller.
        ' Unfilled table cells read as 0, so a BHD below 8, a DuAZopf below 8 or a DuAZopf past
        ' the filled columns of a row picks up zeros.
        If DuAZopf > 40 Then DuAZopf = 40
        sngBhd = sngBhd_cm
        If sngBhd > 60 Then sngBhd = 60
        Dim shtAZopfTeil As Short 'Integer-Anteil des Azopfes (Bezugsgröße des Datenfeldes mkronenNvD)
        Dim shtVolumenReihe As Short 'Variable für Zeilenbezug des NV-Deltas
        Dim mAnteilNV As Single 'temp.Wert für die Interpolation von Reihen max. schmal, min. schmal
        Dim mAnteilNVDelta As Single 'temp.Wert für die Interpolation von Reihen max. schmal, min. breit
        Dim mAnteilNVKrone As Single 'Endprodukt: Faktor Anteil NV an Krone
        ' Int rounds down, not toward zero: 15.99 gives 15, and a negative DuAZopf such as -0.5
        ' gives -1, a column index outside the table that throws IndexOutOfRangeException.
        shtAZopfTeil = CType(Int(DuAZopf), Short)
        ' Even row at or below the BHD: 23.4 gives Int(11.7) × 2 = 22, 59.9 gives 58, 60 gives 60.
        ' The step (sngBhd - row) / 2 used below therefore lies between 0 and just under 1.
        shtVolumenReihe = CType(Int(sngBhd * 0.5) * 2, Short)
        ' The lookup uses the Short shtBaumart as key; an entry stored under an Integer key of the
        ' same number is not found and yields 0.
        Dim shtBa As Short = ghtBANVDerbholz.Item(shtBaumart)
        ' shtBa must be 1 or 2, because the first dimension holds only indices 0 and 1. Any other
        ' value throws IndexOutOfRangeException, including a species missing from the table, which
        ' gives 0 and so index -1.
        mAnteilNVDelta = mNvD(shtBa - 1, shtVolumenReihe, shtAZopfTeil)
        ' Row 60 has no upper neighbour. BHD is clamped to 60, so the step there is 0 and the cell
        ' value is used as it stands.
        If shtVolumenReihe >= 60 Then
            mAnteilNV = mAnteilNVDelta
        Else
            ' Both neighbour rows are read at the same column even when only one of them is filled
            ' there. Group 0, BHD 23, DuAZopf 25: row 22 ends at column 24 and reads 0, row 24
            ' gives 93.67, so the result is 0 + (93.67 - 0) / 2 × 1 ≈ 46.84.
            mAnteilNV = mNvD(shtBa - 1, shtVolumenReihe + 2, shtAZopfTeil)
        End If
        ' Example, first group, BHD 23.4, DuAZopf 15.7: row 22 gives 19.02, row 24 gives 13.86,
        ' column 15 in both; 19.02 + (13.86 - 19.02) / 2 × 1.4 ≈ 15.41.
        mAnteilNV = mAnteilNVDelta + (((mAnteilNV - mAnteilNVDelta) / 2) * (sngBhd - shtVolumenReihe))
        ' The table value is scaled by 0.01 and by tree volume over crown volume: with VolBaumVfm
        ' 0.5 and VolKroneEfmmR 0.1, 15.41 gives 5 × 0.1541 ≈ 0.77.
        mAnteilNVKrone = VolBaumVfm / VolKroneEfmmR * mAnteilNV * 0.01
        ' The volume ratio has no upper bound, so the product can exceed 1; the returned factor
        ' never does.
        If mAnteilNVKrone > 1 Then mAnteilNVKrone = 1
        ' With VolKroneEfmmR = 0 the Single division does not throw: a positive VolBaumVfm gives
        ' positive infinity, which times a positive table value the clamp turns into 1, while 0 /
        ' 0, or infinity times a table value of 0, gives NaN, which fails the > 1 test and is
        ' returned as NaN. There is no lower clamp, so negative volumes give a negative factor.
        FnFaktorKroneAnteilNV = mAnteilNVKrone
    End Function
    '****************************************************************************************
    Public Shared Function FnGetAzopfDu(ByVal shtIdBa As Short, ByVal shtBhd As Short, ByVal arrKoeff() As stcKoeffAzopf) As Short
        ' Top diameter in whole centimetres for a tree of the given BHD, computed as exp(a + b·ln
        ' BHD + c·(ln BHD)² + d·BHD) with the coefficients of the species' group. The group value
        ' indexes arrKoeff directly, so arrKoeff must cover every value the table returns; a
        ' species missing from the table uses group 0.
        Dim shtIdBaGroup As Short = ghtBAAufarbeitungsZopf.Item(shtIdBa)
        ' CType to Short rounds halves to even, so a limit of 7.5 becomes 8 and 6.5 becomes 6.
        ' Math.Log needs a positive BHD, and this raise guarantees one only while the limit is
        ' above 0.
        If shtBhd < sngDerbholzgrenze_cmmR Then shtBhd = CType(sngDerbholzgrenze_cmmR, Short)
        ' Math.Log of 0 is negative infinity and of a negative number NaN, without an exception;
        ' the sum then becomes infinite or NaN. Exp turns negative infinity into 0, which the
        ' clamp below raises to the limit, while NaN passes the clamp unchanged and reaches the
        ' conversion.
        Dim sngDuAzopf As Single = CType(Math.Exp(arrKoeff(shtIdBaGroup).a + (arrKoeff(shtIdBaGroup).b * Math.Log(shtBhd)) + (arrKoeff(shtIdBaGroup).c * (Math.Log(shtBhd) * Math.Log(shtBhd))) + (arrKoeff(shtIdBaGroup).d * shtBhd)), Single)
        ' There is no upper clamp: with a = 0, b = 1, c = 0 and d = 0 the result equals the BHD,
        ' and other coefficients can give more. Convert.ToInt16 below throws OverflowException for
        ' NaN and for values of 32767.5 and above.
        If sngDuAzopf < sngDerbholzgrenze_cmmR Then sngDuAzopf = sngDerbholzgrenze_cmmR
        ' Convert.ToInt16 rounds to the nearest whole number with halves to even: 12.5 gives 12
        ' and 13.5 gives 14.
        FnGetAzopfDu = System.Convert.ToInt16(sngDuAzopf)
    End Function
    '****************************************************************************************
    Public Shared Function FnGetDatablockNVD() As Single(,,)
        ' Builds a new table on every call, so callers should keep the result instead of calling
        ' this per tree. The indices are group (0 and 1), BHD row (0 to 60) and top-diameter
        ' column (0 to 40). Only even rows from 8 to 60 and columns from 8 upward are set. Up to
        ' row 36 each row stops a few columns past its own number, and from row 38 on columns 8 to
        ' 40 are all filled; every other cell stays 0. FnFaktorKroneAnteilNV reads group index
        ' shtBa - 1 and scales the values by 0.01.
        Dim mKronenNvD(1, 60, 40) As Single
        ' Row 8 of group 0 holds only columns 8 and 9. A tree of BHD 9 with a top diameter of 8
        ' interpolates between 36.0 here and 15.79 in row 10: 36.0 + (15.79 - 36.0) / 2 × 1 ≈
        ' 25.9.
        mKronenNvD(0, 8, 8) = 36.0!
        mKronenNvD(0, 8, 9) = 80.5!
        mKronenNvD(0, 10, 8) = 15.79!
        mKronenNvD(0, 10, 9) = 36.93!
        mKronenNvD(0, 10, 10) = 58.9!
        mKronenNvD(0, 10, 11) = 85.5!
        mKronenNvD(0, 12, 8) = 7.77!
        mKronenNvD(0, 12, 9) = 18.82!
        mKronenNvD(0, 12, 10) = 32.68!
        mKronenNvD(0, 12, 11) = 50.63!
        mKronenNvD(0, 12, 12) = 66.33!
        mKronenNvD(0, 12, 13) = 85.82!
        mKronenNvD(0, 14, 8) = 3.43!
        mKronenNvD(0, 14, 9) = 8.65!
        mKronenNvD(0, 14, 10) = 16.81!
        mKronenNvD(0, 14, 11) = 28.18!
        mKronenNvD(0, 14, 12) = 39.42!
        mKronenNvD(0, 14, 13) = 56.06!
        mKronenNvD(0, 14, 14) = 71.01!
        mKronenNvD(0, 14, 15) = 83.48!
        mKronenNvD(0, 16, 8) = 2.32!
        mKronenNvD(0, 16, 9) = 5.49!
        mKronenNvD(0, 16, 10) = 10.24!
        mKronenNvD(0, 16, 11) = 17.02!
        mKronenNvD(0, 16, 12) = 24.7!
        mKronenNvD(0, 16, 13) = 35.46!
        mKronenNvD(0, 16, 14) = 47.49!
        mKronenNvD(0, 16, 15) = 59.66!
        mKronenNvD(0, 16, 16) = 72.84!
        mKronenNvD(0, 16, 17) = 84.49!
        mKronenNvD(0, 18, 8) = 1.78!
        mKronenNvD(0, 18, 9) = 3.87!
        mKronenNvD(0, 18, 10) = 6.59!
        mKronenNvD(0, 18, 11) = 10.4!
        mKronenNvD(0, 18, 12) = 15.49!
        mKronenNvD(0, 18, 13) = 21.82!
        mKronenNvD(0, 18, 14) = 30.56!
        mKronenNvD(0, 18, 15) = 41.11!
        mKronenNvD(0, 18, 16) = 53.39!
        mKronenNvD(0, 18, 17) = 66.87!
        mKronenNvD(0, 18, 18) = 77.54!
        mKronenNvD(0, 18, 19) = 89.87!
        ' Row 20 of group 0 fills columns 8 to 21, and its values rise with the column from 1.36
        ' to 88.4, so within this row a larger top diameter gives a larger share for the same BHD.
        mKronenNvD(0, 20, 8) = 1.36!
        mKronenNvD(0, 20, 9) = 2.87!
        mKronenNvD(0, 20, 10) = 4.78!
        mKronenNvD(0, 20, 11) = 7.2!
        mKronenNvD(0, 20, 12) = 10.7!
        mKronenNvD(0, 20, 13) = 14.77!
        mKronenNvD(0, 20, 14) = 20.22!
        mKronenNvD(0, 20, 15) = 27.83!
        mKronenNvD(0, 20, 16) = 36.98!
        mKronenNvD(0, 20, 17) = 48.02!
        mKronenNvD(0, 20, 18) = 58.74!
        mKronenNvD(0, 20, 19) = 70.5!
        mKronenNvD(0, 20, 20) = 79.38!
        mKronenNvD(0, 20, 21) = 88.4!
        mKronenNvD(0, 22, 8) = 1.11!
        mKronenNvD(0, 22, 9) = 2.44!
        mKronenNvD(0, 22, 10) = 3.98!
        mKronenNvD(0, 22, 11) = 5.85!
        mKronenNvD(0, 22, 12) = 8.38!
        mKronenNvD(0, 22, 13) = 11.4!
        mKronenNvD(0, 22, 14) = 14.35!
        mKronenNvD(0, 22, 15) = 19.02!
        mKronenNvD(0, 22, 16) = 24.62!
        mKronenNvD(0, 22, 17) = 31.78!
        mKronenNvD(0, 22, 18) = 40.76!
        mKronenNvD(0, 22, 19) = 50.54!
        mKronenNvD(0, 22, 20) = 61.17!
        mKronenNvD(0, 22, 21) = 72.32!
        mKronenNvD(0, 22, 22) = 82.02!
        mKronenNvD(0, 22, 23) = 92.71!
        ' 99.94 is the highest value in group 0; times 0.01 it is just under 1, and only the
        ' volume ratio in FnFaktorKroneAnteilNV can push the product past 1, where the clamp stops
        ' it.
        mKronenNvD(0, 22, 24) = 99.94!
        mKronenNvD(0, 24, 8) = 1.08!
        mKronenNvD(0, 24, 9) = 2.15!
        mKronenNvD(0, 24, 10) = 3.36!
        mKronenNvD(0, 24, 11) = 4.81!
        mKronenNvD(0, 24, 12) = 6.61!
        mKronenNvD(0, 24, 13) = 8.83!
        mKronenNvD(0, 24, 14) = 10.83!
        mKronenNvD(0, 24, 15) = 13.86!
        mKronenNvD(0, 24, 16) = 17.28!
        mKronenNvD(0, 24, 17) = 21.97!
        mKronenNvD(0, 24, 18) = 28.61!
        mKronenNvD(0, 24, 19) = 35.99!
        mKronenNvD(0, 24, 20) = 46.03!
        mKronenNvD(0, 24, 21) = 56.67!
        mKronenNvD(0, 24, 22) = 66.71!
        mKronenNvD(0, 24, 23) = 75.05!
        mKronenNvD(0, 24, 24) = 83.4!
        mKronenNvD(0, 24, 25) = 93.67!
        mKronenNvD(0, 24, 26) = 99.85!
        mKronenNvD(0, 26, 8) = 1.22!
        mKronenNvD(0, 26, 9) = 1.95!
        mKronenNvD(0, 26, 10) = 2.92!
        mKronenNvD(0, 26, 11) = 4.07!
        mKronenNvD(0, 26, 12) = 5.38!
        mKronenNvD(0, 26, 13) = 7.03!
        mKronenNvD(0, 26, 14) = 9.39!
        mKronenNvD(0, 26, 15) = 11.93!
        mKronenNvD(0, 26, 16) = 14.41!
        mKronenNvD(0, 26, 17) = 17.88!
        mKronenNvD(0, 26, 18) = 21.81!
        mKronenNvD(0, 26, 19) = 26.57!
        mKronenNvD(0, 26, 20) = 33.25!
        mKronenNvD(0, 26, 21) = 41.19!
        mKronenNvD(0, 26, 22) = 51.22!
        mKronenNvD(0, 26, 23) = 59.64!
        mKronenNvD(0, 26, 24) = 68.32!
        mKronenNvD(0, 26, 25) = 75.63!
        mKronenNvD(0, 26, 26) = 82.77!
        mKronenNvD(0, 26, 27) = 91.59!
        mKronenNvD(0, 28, 8) = 1.27!
        mKronenNvD(0, 28, 9) = 1.83!
        mKronenNvD(0, 28, 10) = 2.66!
        mKronenNvD(0, 28, 11) = 3.64!
        mKronenNvD(0, 28, 12) = 4.69!
        mKronenNvD(0, 28, 13) = 6.02!
        mKronenNvD(0, 28, 14) = 8.43!
        mKronenNvD(0, 28, 15) = 10.65!
        mKronenNvD(0, 28, 16) = 12.59!
        mKronenNvD(0, 28, 17) = 15.3!
        mKronenNvD(0, 28, 18) = 17.51!
        mKronenNvD(0, 28, 19) = 20.51!
        mKronenNvD(0, 28, 20) = 24.6!
        mKronenNvD(0, 28, 21) = 30.22!
        mKronenNvD(0, 28, 22) = 37.8!
        mKronenNvD(0, 28, 23) = 46.48!
        mKronenNvD(0, 28, 24) = 54.69!
        mKronenNvD(0, 28, 25) = 61.63!
        mKronenNvD(0, 28, 26) = 69.11!
        mKronenNvD(0, 28, 27) = 78.18!
        mKronenNvD(0, 28, 28) = 86.16!
        mKronenNvD(0, 28, 29) = 92.58!
        mKronenNvD(0, 30, 8) = 1.18!
        mKronenNvD(0, 30, 9) = 1.79!
        mKronenNvD(0, 30, 10) = 2.58!
        mKronenNvD(0, 30, 11) = 3.51!
        mKronenNvD(0, 30, 12) = 4.55!
        mKronenNvD(0, 30, 13) = 5.8!
        mKronenNvD(0, 30, 14) = 7.69!
        mKronenNvD(0, 30, 15) = 9.57!
        mKronenNvD(0, 30, 16) = 11.26!
        mKronenNvD(0, 30, 17) = 13.5!
        mKronenNvD(0, 30, 18) = 15.23!
        mKronenNvD(0, 30, 19) = 17.52!
        mKronenNvD(0, 30, 20) = 20.39!
        mKronenNvD(0, 30, 21) = 24.47!
        mKronenNvD(0, 30, 22) = 28.74!
        mKronenNvD(0, 30, 23) = 35.58!
        mKronenNvD(0, 30, 24) = 42.53!
        mKronenNvD(0, 30, 25) = 49.67!
        mKronenNvD(0, 30, 26) = 56.86!
        mKronenNvD(0, 30, 27) = 65.57!
        mKronenNvD(0, 30, 28) = 72.83!
        mKronenNvD(0, 30, 29) = 79.91!
        mKronenNvD(0, 30, 30) = 87.22!
        mKronenNvD(0, 30, 31) = 93.61!
        mKronenNvD(0, 32, 8) = 1.04!
        mKronenNvD(0, 32, 9) = 1.76!
        mKronenNvD(0, 32, 10) = 2.58!
        mKronenNvD(0, 32, 11) = 3.53!
        mKronenNvD(0, 32, 12) = 4.66!
        mKronenNvD(0, 32, 13) = 5.92!
        mKronenNvD(0, 32, 14) = 7.16!
        mKronenNvD(0, 32, 15) = 8.69!
        mKronenNvD(0, 32, 16) = 10.27!
        mKronenNvD(0, 32, 17) = 12.22!
        mKronenNvD(0, 32, 18) = 14.05!
        mKronenNvD(0, 32, 19) = 16.15!
        mKronenNvD(0, 32, 20) = 18.52!
        mKronenNvD(0, 32, 21) = 21.59!
        mKronenNvD(0, 32, 22) = 24.01!
        mKronenNvD(0, 32, 23) = 27.52!
        mKronenNvD(0, 32, 24) = 32.8!
        mKronenNvD(0, 32, 25) = 39.75!
        mKronenNvD(0, 32, 26) = 46.02!
        mKronenNvD(0, 32, 27) = 53.78!
        mKronenNvD(0, 32, 28) = 60.27!
        mKronenNvD(0, 32, 29) = 67.34!
        mKronenNvD(0, 32, 30) = 73.89!
        mKronenNvD(0, 32, 31) = 80.07!
        mKronenNvD(0, 32, 32) = 87.04!
        mKronenNvD(0, 32, 33) = 92.38!
        mKronenNvD(0, 34, 8) = 0.94!
        mKronenNvD(0, 34, 9) = 1.74!
        mKronenNvD(0, 34, 10) = 2.59!
        mKronenNvD(0, 34, 11) = 3.54!
        mKronenNvD(0, 34, 12) = 4.7!
        mKronenNvD(0, 34, 13) = 5.95!
        mKronenNvD(0, 34, 14) = 6.85!
        mKronenNvD(0, 34, 15) = 8.01!
        mKronenNvD(0, 34, 16) = 9.48!
        mKronenNvD(0, 34, 17) = 11.18!
        mKronenNvD(0, 34, 18) = 13.04!
        mKronenNvD(0, 34, 19) = 14.95!
        mKronenNvD(0, 34, 20) = 16.93!
        mKronenNvD(0, 34, 21) = 19.19!
        mKronenNvD(0, 34, 22) = 21.64!
        mKronenNvD(0, 34, 23) = 23.89!
        mKronenNvD(0, 34, 24) = 27.49!
        mKronenNvD(0, 34, 25) = 31.86!
        mKronenNvD(0, 34, 26) = 36.6!
        mKronenNvD(0, 34, 27) = 42.79!
        mKronenNvD(0, 34, 28) = 48.48!
        mKronenNvD(0, 34, 29) = 54.86!
        mKronenNvD(0, 34, 30) = 61.35!
        mKronenNvD(0, 34, 31) = 68.16!
        mKronenNvD(0, 34, 32) = 74.86!
        mKronenNvD(0, 34, 33) = 80.93!
        mKronenNvD(0, 34, 34) = 87.7!
        mKronenNvD(0, 34, 35) = 94.6!
        mKronenNvD(0, 36, 8) = 0.87!
        mKronenNvD(0, 36, 9) = 1.73!
        mKronenNvD(0, 36, 10) = 2.59!
        mKronenNvD(0, 36, 11) = 3.53!
        mKronenNvD(0, 36, 12) = 4.69!
        mKronenNvD(0, 36, 13) = 5.89!
        mKronenNvD(0, 36, 14) = 6.72!
        mKronenNvD(0, 36, 15) = 7.52!
        mKronenNvD(0, 36, 16) = 8.9!
        mKronenNvD(0, 36, 17) = 10.4!
        mKronenNvD(0, 36, 18) = 12.2!
        mKronenNvD(0, 36, 19) = 13.93!
        mKronenNvD(0, 36, 20) = 15.6!
        mKronenNvD(0, 36, 21) = 17.27!
        mKronenNvD(0, 36, 22) = 19.6!
        mKronenNvD(0, 36, 23) = 21.24!
        mKronenNvD(0, 36, 24) = 23.25!
        mKronenNvD(0, 36, 25) = 26.01!
        mKronenNvD(0, 36, 26) = 28.8!
        mKronenNvD(0, 36, 27) = 32.99!
        mKronenNvD(0, 36, 28) = 37.85!
        mKronenNvD(0, 36, 29) = 43.97!
        mKronenNvD(0, 36, 30) = 50.59!
        mKronenNvD(0, 36, 31) = 56.88!
        mKronenNvD(0, 36, 32) = 64.23!
        mKronenNvD(0, 36, 33) = 70.52!
        mKronenNvD(0, 36, 34) = 77.31!
        mKronenNvD(0, 36, 35) = 82.04!
        mKronenNvD(0, 36, 36) = 86.52!
        mKronenNvD(0, 36, 37) = 90.71!
        mKronenNvD(0, 36, 38) = 94.32!
        ' From row 38 on, every even row of group 0 fills all columns 8 to 40, so with DuAZopf
        ' clamped at 40 no column from 8 upward in these rows reads as an unfilled 0.
        mKronenNvD(0, 38, 8) = 0.84!
        mKronenNvD(0, 38, 9) = 1.73!
        mKronenNvD(0, 38, 10) = 2.6!
        mKronenNvD(0, 38, 11) = 3.51!
        mKronenNvD(0, 38, 12) = 4.62!
        mKronenNvD(0, 38, 13) = 5.74!
        mKronenNvD(0, 38, 14) = 6.59!
        mKronenNvD(0, 38, 15) = 7.23!
        mKronenNvD(0, 38, 16) = 8.52!
        mKronenNvD(0, 38, 17) = 9.87!
        mKronenNvD(0, 38, 18) = 11.52!
        mKronenNvD(0, 38, 19) = 13.08!
        mKronenNvD(0, 38, 20) = 14.55!
        mKronenNvD(0, 38, 21) = 15.84!
        mKronenNvD(0, 38, 22) = 17.92!
        mKronenNvD(0, 38, 23) = 19.94!
        mKronenNvD(0, 38, 24) = 21.07!
        mKronenNvD(0, 38, 25) = 22.2!
        mKronenNvD(0, 38, 26) = 23.79!
        mKronenNvD(0, 38, 27) = 26.57!
        mKronenNvD(0, 38, 28) = 30.66!
        mKronenNvD(0, 38, 29) = 35.69!
        mKronenNvD(0, 38, 30) = 41.62!
        mKronenNvD(0, 38, 31) = 47.22!
        mKronenNvD(0, 38, 32) = 54.15!
        mKronenNvD(0, 38, 33) = 60.15!
        mKronenNvD(0, 38, 34) = 66.56!
        mKronenNvD(0, 38, 35) = 70.86!
        mKronenNvD(0, 38, 36) = 74.58!
        mKronenNvD(0, 38, 37) = 79.66!
        mKronenNvD(0, 38, 38) = 82.91!
        mKronenNvD(0, 38, 39) = 87.62!
        mKronenNvD(0, 38, 40) = 91.8!
        mKronenNvD(0, 40, 8) = 0.85!
        mKronenNvD(0, 40, 9) = 1.73!
        mKronenNvD(0, 40, 10) = 2.6!
        mKronenNvD(0, 40, 11) = 3.47!
        mKronenNvD(0, 40, 12) = 4.49!
        mKronenNvD(0, 40, 13) = 5.5!
        mKronenNvD(0, 40, 14) = 6.43!
        mKronenNvD(0, 40, 15) = 7.14!
        mKronenNvD(0, 40, 16) = 8.35!
        mKronenNvD(0, 40, 17) = 9.58!
        mKronenNvD(0, 40, 18) = 11.02!
        mKronenNvD(0, 40, 19) = 12.4!
        mKronenNvD(0, 40, 20) = 13.76!
        mKronenNvD(0, 40, 21) = 14.9!
        mKronenNvD(0, 40, 22) = 16.58!
        mKronenNvD(0, 40, 23) = 18.54!
        mKronenNvD(0, 40, 24) = 19.63!
        mKronenNvD(0, 40, 25) = 20.43!
        mKronenNvD(0, 40, 26) = 21.78!
        mKronenNvD(0, 40, 27) = 23.92!
        mKronenNvD(0, 40, 28) = 27.31!
        mKronenNvD(0, 40, 29) = 30.51!
        mKronenNvD(0, 40, 30) = 34.43!
        mKronenNvD(0, 40, 31) = 39.19!
        mKronenNvD(0, 40, 32) = 44.62!
        mKronenNvD(0, 40, 33) = 49.81!
        mKronenNvD(0, 40, 34) = 55.47!
        mKronenNvD(0, 40, 35) = 61.06!
        mKronenNvD(0, 40, 36) = 65.62!
        mKronenNvD(0, 40, 37) = 71.3!
        mKronenNvD(0, 40, 38) = 75.94!
        mKronenNvD(0, 40, 39) = 79.38!
        mKronenNvD(0, 40, 40) = 84.24!
        mKronenNvD(0, 42, 8) = 0.88!
        mKronenNvD(0, 42, 9) = 1.74!
        mKronenNvD(0, 42, 10) = 2.6!
        mKronenNvD(0, 42, 11) = 3.44!
        mKronenNvD(0, 42, 12) = 4.35!
        mKronenNvD(0, 42, 13) = 5.24!
        mKronenNvD(0, 42, 14) = 6.26!
        mKronenNvD(0, 42, 15) = 7.12!
        mKronenNvD(0, 42, 16) = 8.25!
        mKronenNvD(0, 42, 17) = 9.41!
        mKronenNvD(0, 42, 18) = 10.61!
        mKronenNvD(0, 42, 19) = 11.83!
        mKronenNvD(0, 42, 20) = 13.13!
        mKronenNvD(0, 42, 21) = 14.22!
        mKronenNvD(0, 42, 22) = 15.5!
        mKronenNvD(0, 42, 23) = 17.2!
        mKronenNvD(0, 42, 24) = 18.6!
        mKronenNvD(0, 42, 25) = 19.69!
        mKronenNvD(0, 42, 26) = 21.25!
        mKronenNvD(0, 42, 27) = 23.14!
        mKronenNvD(0, 42, 28) = 25.9!
        mKronenNvD(0, 42, 29) = 28.46!
        mKronenNvD(0, 42, 30) = 30.25!
        mKronenNvD(0, 42, 31) = 33.16!
        mKronenNvD(0, 42, 32) = 36.89!
        mKronenNvD(0, 42, 33) = 41.05!
        mKronenNvD(0, 42, 34) = 45.82!
        mKronenNvD(0, 42, 35) = 52.62!
        mKronenNvD(0, 42, 36) = 57.62!
        mKronenNvD(0, 42, 37) = 62.62!
        mKronenNvD(0, 42, 38) = 66.4!
        mKronenNvD(0, 42, 39) = 70.54!
        mKronenNvD(0, 42, 40) = 76.75!
        mKronenNvD(0, 44, 8) = 0.92!
        mKronenNvD(0, 44, 9) = 1.77!
        mKronenNvD(0, 44, 10) = 2.61!
        mKronenNvD(0, 44, 11) = 3.43!
        mKronenNvD(0, 44, 12) = 4.25!
        mKronenNvD(0, 44, 13) = 5.05!
        mKronenNvD(0, 44, 14) = 6.05!
        mKronenNvD(0, 44, 15) = 7.07!
        mKronenNvD(0, 44, 16) = 8.13!
        mKronenNvD(0, 44, 17) = 9.21!
        mKronenNvD(0, 44, 18) = 10.22!
        mKronenNvD(0, 44, 19) = 11.31!
        mKronenNvD(0, 44, 20) = 12.52!
        mKronenNvD(0, 44, 21) = 13.58!
        mKronenNvD(0, 44, 22) = 14.58!
        mKronenNvD(0, 44, 23) = 16.07!
        mKronenNvD(0, 44, 24) = 17.67!
        mKronenNvD(0, 44, 25) = 18.97!
        mKronenNvD(0, 44, 26) = 20.68!
        mKronenNvD(0, 44, 27) = 22.37!
        mKronenNvD(0, 44, 28) = 24.55!
        mKronenNvD(0, 44, 29) = 25.55!
        mKronenNvD(0, 44, 30) = 27.31!
        mKronenNvD(0, 44, 31) = 29.51!
        mKronenNvD(0, 44, 32) = 32.2!
        mKronenNvD(0, 44, 33) = 35.4!
        mKronenNvD(0, 44, 34) = 39.39!
        mKronenNvD(0, 44, 35) = 45.57!
        mKronenNvD(0, 44, 36) = 50.59!
        mKronenNvD(0, 44, 37) = 54.63!
        mKronenNvD(0, 44, 38) = 59.3!
        mKronenNvD(0, 44, 39) = 64.09!
        mKronenNvD(0, 44, 40) = 70.31!
        mKronenNvD(0, 46, 8) = 0.97!
        mKronenNvD(0, 46, 9) = 1.8!
        mKronenNvD(0, 46, 10) = 2.63!
        mKronenNvD(0, 46, 11) = 3.42!
        mKronenNvD(0, 46, 12) = 4.19!
        mKronenNvD(0, 46, 13) = 4.93!
        mKronenNvD(0, 46, 14) = 5.83!
        mKronenNvD(0, 46, 15) = 6.99!
        mKronenNvD(0, 46, 16) = 7.97!
        mKronenNvD(0, 46, 17) = 8.99!
        mKronenNvD(0, 46, 18) = 9.87!
        mKronenNvD(0, 46, 19) = 10.83!
        mKronenNvD(0, 46, 20) = 11.95!
        mKronenNvD(0, 46, 21) = 12.99!
        mKronenNvD(0, 46, 22) = 13.82!
        mKronenNvD(0, 46, 23) = 15.15!
        mKronenNvD(0, 46, 24) = 16.84!
        mKronenNvD(0, 46, 25) = 18.28!
        mKronenNvD(0, 46, 26) = 20.06!
        mKronenNvD(0, 46, 27) = 21.6!
        mKronenNvD(0, 46, 28) = 23.26!
        mKronenNvD(0, 46, 29) = 24.79!
        mKronenNvD(0, 46, 30) = 26.32!
        mKronenNvD(0, 46, 31) = 27.94!
        mKronenNvD(0, 46, 32) = 30.18!
        mKronenNvD(0, 46, 33) = 32.5!
        mKronenNvD(0, 46, 34) = 35.83!
        mKronenNvD(0, 46, 35) = 39.88!
        mKronenNvD(0, 46, 36) = 44.53!
        mKronenNvD(0, 46, 37) = 48.32!
        mKronenNvD(0, 46, 38) = 52.64!
        mKronenNvD(0, 46, 39) = 57.03!
        mKronenNvD(0, 46, 40) = 62.15!
        mKronenNvD(0, 48, 8) = 1.03!
        mKronenNvD(0, 48, 9) = 1.86!
        mKronenNvD(0, 48, 10) = 2.64!
        mKronenNvD(0, 48, 11) = 3.44!
        mKronenNvD(0, 48, 12) = 4.17!
        mKronenNvD(0, 48, 13) = 4.88!
        mKronenNvD(0, 48, 14) = 5.68!
        mKronenNvD(0, 48, 15) = 6.87!
        mKronenNvD(0, 48, 16) = 7.77!
        mKronenNvD(0, 48, 17) = 8.75!
        mKronenNvD(0, 48, 18) = 9.54!
        mKronenNvD(0, 48, 19) = 10.4!
        mKronenNvD(0, 48, 20) = 11.41!
        mKronenNvD(0, 48, 21) = 12.45!
        mKronenNvD(0, 48, 22) = 13.23!
        mKronenNvD(0, 48, 23) = 14.45!
        mKronenNvD(0, 48, 24) = 16.12!
        mKronenNvD(0, 48, 25) = 17.62!
        mKronenNvD(0, 48, 26) = 19.4!
        mKronenNvD(0, 48, 27) = 20.83!
        mKronenNvD(0, 48, 28) = 22.04!
        mKronenNvD(0, 48, 29) = 23.17!
        mKronenNvD(0, 48, 30) = 25.55!
        mKronenNvD(0, 48, 31) = 26.67!
        mKronenNvD(0, 48, 32) = 28.57!
        mKronenNvD(0, 48, 33) = 30.24!
        mKronenNvD(0, 48, 34) = 32.95!
        mKronenNvD(0, 48, 35) = 35.58!
        mKronenNvD(0, 48, 36) = 39.44!
        mKronenNvD(0, 48, 37) = 42.7!
        mKronenNvD(0, 48, 38) = 46.41!
        mKronenNvD(0, 48, 39) = 50.36!
        mKronenNvD(0, 48, 40) = 54.62!
        mKronenNvD(0, 50, 8) = 1.09!
        mKronenNvD(0, 50, 9) = 1.92!
        mKronenNvD(0, 50, 10) = 2.66!
        mKronenNvD(0, 50, 11) = 3.46!
        mKronenNvD(0, 50, 12) = 4.19!
        mKronenNvD(0, 50, 13) = 4.9!
        mKronenNvD(0, 50, 14) = 5.61!
        mKronenNvD(0, 50, 15) = 6.72!
        mKronenNvD(0, 50, 16) = 7.54!
        mKronenNvD(0, 50, 17) = 8.48!
        mKronenNvD(0, 50, 18) = 9.25!
        mKronenNvD(0, 50, 19) = 10.02!
        mKronenNvD(0, 50, 20) = 10.91!
        mKronenNvD(0, 50, 21) = 11.95!
        mKronenNvD(0, 50, 22) = 12.8!
        mKronenNvD(0, 50, 23) = 13.95!
        mKronenNvD(0, 50, 24) = 15.5!
        mKronenNvD(0, 50, 25) = 16.98!
        mKronenNvD(0, 50, 26) = 18.7!
        mKronenNvD(0, 50, 27) = 20.07!
        mKronenNvD(0, 50, 28) = 20.87!
        mKronenNvD(0, 50, 29) = 22.7!
        mKronenNvD(0, 50, 30) = 23.7!
        mKronenNvD(0, 50, 31) = 25.38!
        mKronenNvD(0, 50, 32) = 27.01!
        mKronenNvD(0, 50, 33) = 28.25!
        mKronenNvD(0, 50, 34) = 30.39!
        mKronenNvD(0, 50, 35) = 32.24!
        mKronenNvD(0, 50, 36) = 35.19!
        mKronenNvD(0, 50, 37) = 38.76!
        mKronenNvD(0, 50, 38) = 40.81!
        mKronenNvD(0, 50, 39) = 44.09!
        mKronenNvD(0, 50, 40) = 47.92!
        mKronenNvD(0, 52, 8) = 1.15!
        mKronenNvD(0, 52, 9) = 1.98!
        mKronenNvD(0, 52, 10) = 2.7!
        mKronenNvD(0, 52, 11) = 3.5!
        mKronenNvD(0, 52, 12) = 4.23!
        mKronenNvD(0, 52, 13) = 4.95!
        mKronenNvD(0, 52, 14) = 5.61!
        mKronenNvD(0, 52, 15) = 6.57!
        mKronenNvD(0, 52, 16) = 7.32!
        mKronenNvD(0, 52, 17) = 8.23!
        mKronenNvD(0, 52, 18) = 8.99!
        mKronenNvD(0, 52, 19) = 9.69!
        mKronenNvD(0, 52, 20) = 10.47!
        mKronenNvD(0, 52, 21) = 11.5!
        mKronenNvD(0, 52, 22) = 12.45!
        mKronenNvD(0, 52, 23) = 13.56!
        mKronenNvD(0, 52, 24) = 14.93!
        mKronenNvD(0, 52, 25) = 16.34!
        mKronenNvD(0, 52, 26) = 17.95!
        mKronenNvD(0, 52, 27) = 19.28!
        mKronenNvD(0, 52, 28) = 19.77!
        mKronenNvD(0, 52, 29) = 21.38!
        mKronenNvD(0, 52, 30) = 22.77!
        mKronenNvD(0, 52, 31) = 24.12!
        mKronenNvD(0, 52, 32) = 25.49!
        mKronenNvD(0, 52, 33) = 26.55!
        mKronenNvD(0, 52, 34) = 28.15!
        mKronenNvD(0, 52, 35) = 29.46!
        mKronenNvD(0, 52, 36) = 31.65!
        mKronenNvD(0, 52, 37) = 34.64!
        mKronenNvD(0, 52, 38) = 36.01!
        mKronenNvD(0, 52, 39) = 39.2!
        mKronenNvD(0, 52, 40) = 42.06!
        mKronenNvD(0, 54, 8) = 1.19!
        mKronenNvD(0, 54, 9) = 2.03!
        mKronenNvD(0, 54, 10) = 2.75!
        mKronenNvD(0, 54, 11) = 3.54!
        mKronenNvD(0, 54, 12) = 4.27!
        mKronenNvD(0, 54, 13) = 5.0!
        mKronenNvD(0, 54, 14) = 5.7!
        mKronenNvD(0, 54, 15) = 6.46!
        mKronenNvD(0, 54, 16) = 7.15!
        mKronenNvD(0, 54, 17) = 8.02!
        mKronenNvD(0, 54, 18) = 8.77!
        mKronenNvD(0, 54, 19) = 9.43!
        mKronenNvD(0, 54, 20) = 10.13!
        mKronenNvD(0, 54, 21) = 11.08!
        mKronenNvD(0, 54, 22) = 12.09!
        mKronenNvD(0, 54, 23) = 13.13!
        mKronenNvD(0, 54, 24) = 14.35!
        mKronenNvD(0, 54, 25) = 15.68!
        mKronenNvD(0, 54, 26) = 17.16!
        mKronenNvD(0, 54, 27) = 18.43!
        mKronenNvD(0, 54, 28) = 18.73!
        mKronenNvD(0, 54, 29) = 20.21!
        mKronenNvD(0, 54, 30) = 21.77!
        mKronenNvD(0, 54, 31) = 22.84!
        mKronenNvD(0, 54, 32) = 24.01!
        mKronenNvD(0, 54, 33) = 25.12!
        mKronenNvD(0, 54, 34) = 26.22!
        mKronenNvD(0, 54, 35) = 27.26!
        mKronenNvD(0, 54, 36) = 28.83!
        mKronenNvD(0, 54, 37) = 30.47!
        mKronenNvD(0, 54, 38) = 32.02!
        mKronenNvD(0, 54, 39) = 34.71!
        mKronenNvD(0, 54, 40) = 37.05!
        mKronenNvD(0, 56, 8) = 1.21!
        mKronenNvD(0, 56, 9) = 2.07!
        mKronenNvD(0, 56, 10) = 2.82!
        mKronenNvD(0, 56, 11) = 3.57!
        mKronenNvD(0, 56, 12) = 4.32!
        mKronenNvD(0, 56, 13) = 5.04!
        mKronenNvD(0, 56, 14) = 5.84!
        mKronenNvD(0, 56, 15) = 6.39!
        mKronenNvD(0, 56, 16) = 7.03!
        mKronenNvD(0, 56, 17) = 7.86!
        mKronenNvD(0, 56, 18) = 8.6!
        mKronenNvD(0, 56, 19) = 9.24!
        mKronenNvD(0, 56, 20) = 9.89!
        mKronenNvD(0, 56, 21) = 10.71!
        mKronenNvD(0, 56, 22) = 11.72!
        mKronenNvD(0, 56, 23) = 12.68!
        mKronenNvD(0, 56, 24) = 13.75!
        mKronenNvD(0, 56, 25) = 14.99!
        mKronenNvD(0, 56, 26) = 16.33!
        mKronenNvD(0, 56, 27) = 17.51!
        mKronenNvD(0, 56, 28) = 17.75!
        mKronenNvD(0, 56, 29) = 19.18!
        mKronenNvD(0, 56, 30) = 20.7!
        mKronenNvD(0, 56, 31) = 21.57!
        mKronenNvD(0, 56, 32) = 22.57!
        mKronenNvD(0, 56, 33) = 23.91!
        mKronenNvD(0, 56, 34) = 24.59!
        mKronenNvD(0, 56, 35) = 25.55!
        mKronenNvD(0, 56, 36) = 26.66!
        mKronenNvD(0, 56, 37) = 27.56!
        mKronenNvD(0, 56, 38) = 28.81!
        mKronenNvD(0, 56, 39) = 30.67!
        mKronenNvD(0, 56, 40) = 32.88!
        mKronenNvD(0, 58, 8) = 1.2!
        mKronenNvD(0, 58, 9) = 2.1!
        mKronenNvD(0, 58, 10) = 2.9!
        mKronenNvD(0, 58, 11) = 3.61!
        mKronenNvD(0, 58, 12) = 4.37!
        mKronenNvD(0, 58, 13) = 5.09!
        mKronenNvD(0, 58, 14) = 5.95!
        mKronenNvD(0, 58, 15) = 6.35!
        mKronenNvD(0, 58, 16) = 6.97!
        mKronenNvD(0, 58, 17) = 7.75!
        mKronenNvD(0, 58, 18) = 8.48!
        mKronenNvD(0, 58, 19) = 9.11!
        mKronenNvD(0, 58, 20) = 9.76!
        mKronenNvD(0, 58, 21) = 10.37!
        mKronenNvD(0, 58, 22) = 11.33!
        mKronenNvD(0, 58, 23) = 12.21!
        mKronenNvD(0, 58, 24) = 13.13!
        mKronenNvD(0, 58, 25) = 14.27!
        mKronenNvD(0, 58, 26) = 15.45!
        mKronenNvD(0, 58, 27) = 16.54!
        mKronenNvD(0, 58, 28) = 16.83!
        mKronenNvD(0, 58, 29) = 18.3!
        mKronenNvD(0, 58, 30) = 19.55!
        mKronenNvD(0, 58, 31) = 20.29!
        mKronenNvD(0, 58, 32) = 21.18!
        mKronenNvD(0, 58, 33) = 22.63!
        mKronenNvD(0, 58, 34) = 23.06!
        mKronenNvD(0, 58, 35) = 24.01!
        mKronenNvD(0, 58, 36) = 24.82!
        mKronenNvD(0, 58, 37) = 25.61!
        mKronenNvD(0, 58, 38) = 26.28!
        mKronenNvD(0, 58, 39) = 27.51!
        mKronenNvD(0, 58, 40) = 29.58!
        ' Row 60 is the last row and is used without an upper neighbour, so any BHD of 60 or more
        ' reads these cells directly: a DuAZopf of 30 gives 18.33 in group 0.
        mKronenNvD(0, 60, 8) = 1.18!
        mKronenNvD(0, 60, 9) = 2.11!
        mKronenNvD(0, 60, 10) = 2.99!
        mKronenNvD(0, 60, 11) = 3.65!
        mKronenNvD(0, 60, 12) = 4.42!
        mKronenNvD(0, 60, 13) = 5.14!
        mKronenNvD(0, 60, 14) = 5.99!
        mKronenNvD(0, 60, 15) = 6.35!
        mKronenNvD(0, 60, 16) = 6.96!
        mKronenNvD(0, 60, 17) = 7.69!
        mKronenNvD(0, 60, 18) = 8.4!
        mKronenNvD(0, 60, 19) = 9.05!
        mKronenNvD(0, 60, 20) = 9.73!
        mKronenNvD(0, 60, 21) = 10.08!
        mKronenNvD(0, 60, 22) = 10.94!
        mKronenNvD(0, 60, 23) = 11.7!
        mKronenNvD(0, 60, 24) = 12.51!
        mKronenNvD(0, 60, 25) = 13.52!
        mKronenNvD(0, 60, 26) = 14.54!
        mKronenNvD(0, 60, 27) = 15.5!
        mKronenNvD(0, 60, 28) = 15.97!
        mKronenNvD(0, 60, 29) = 17.56!
        mKronenNvD(0, 60, 30) = 18.33!
        mKronenNvD(0, 60, 31) = 19.0!
        mKronenNvD(0, 60, 32) = 19.82!
        mKronenNvD(0, 60, 33) = 21.22!
        mKronenNvD(0, 60, 34) = 21.59!
        mKronenNvD(0, 60, 35) = 22.57!
        mKronenNvD(0, 60, 36) = 23.23!
        mKronenNvD(0, 60, 37) = 24.0!
        mKronenNvD(0, 60, 38) = 24.4!
        mKronenNvD(0, 60, 39) = 25.28!
        ' Cell (60, 40) = 27.15 is what every group 0 tree with BHD of 60 or more and DuAZopf of
        ' 40 or more receives before scaling, because both inputs are clamped there.
        mKronenNvD(0, 60, 40) = 27.15!
        ' Second group, index 1, with the same layout as the first.
        mKronenNvD(1, 8, 8) = 25.0!
        ' Group 1 is read when ghtBANVDerbholz gives 2. Its rows end at different columns than
        ' group 0: row 14 reaches column 16 here against 15 there, row 22 column 23 against 24,
        ' row 34 column 37 against 35.
        mKronenNvD(1, 8, 9) = 47.0!
        mKronenNvD(1, 10, 8) = 15.0!
        mKronenNvD(1, 10, 9) = 29.0!
        mKronenNvD(1, 10, 10) = 63.42!
        mKronenNvD(1, 10, 11) = 83.0!
        mKronenNvD(1, 12, 8) = 8.03!
        mKronenNvD(1, 12, 9) = 16.61!
        mKronenNvD(1, 12, 10) = 31.0!
        mKronenNvD(1, 12, 11) = 49.26!
        mKronenNvD(1, 12, 12) = 70.81!
        mKronenNvD(1, 12, 13) = 91.33!
        mKronenNvD(1, 14, 8) = 3.56!
        mKronenNvD(1, 14, 9) = 8.3!
        mKronenNvD(1, 14, 10) = 12.99!
        mKronenNvD(1, 14, 11) = 21.55!
        mKronenNvD(1, 14, 12) = 31.03!
        mKronenNvD(1, 14, 13) = 46.42!
        mKronenNvD(1, 14, 14) = 66.69!
        mKronenNvD(1, 14, 15) = 83.55!
        mKronenNvD(1, 14, 16) = 99.47!
        mKronenNvD(1, 16, 8) = 2.42!
        mKronenNvD(1, 16, 9) = 5.24!
        mKronenNvD(1, 16, 10) = 9.27!
        mKronenNvD(1, 16, 11) = 14.41!
        mKronenNvD(1, 16, 12) = 21.06!
        mKronenNvD(1, 16, 13) = 29.84!
        mKronenNvD(1, 16, 14) = 43.72!
        mKronenNvD(1, 16, 15) = 57.78!
        mKronenNvD(1, 16, 16) = 71.8!
        mKronenNvD(1, 16, 17) = 84.97!
        mKronenNvD(1, 18, 8) = 2.28!
        mKronenNvD(1, 18, 9) = 4.14!
        mKronenNvD(1, 18, 10) = 6.71!
        mKronenNvD(1, 18, 11) = 10.4!
        mKronenNvD(1, 18, 12) = 14.72!
        mKronenNvD(1, 18, 13) = 20.25!
        mKronenNvD(1, 18, 14) = 27.79!
        mKronenNvD(1, 18, 15) = 38.41!
        mKronenNvD(1, 18, 16) = 50.64!
        mKronenNvD(1, 18, 17) = 64.84!
        mKronenNvD(1, 18, 18) = 76.42!
        mKronenNvD(1, 18, 19) = 89.34!
        mKronenNvD(1, 20, 8) = 2.15!
        mKronenNvD(1, 20, 9) = 3.51!
        mKronenNvD(1, 20, 10) = 5.31!
        mKronenNvD(1, 20, 11) = 8.38!
        mKronenNvD(1, 20, 12) = 11.13!
        mKronenNvD(1, 20, 13) = 14.59!
        mKronenNvD(1, 20, 14) = 18.88!
        mKronenNvD(1, 20, 15) = 25.45!
        mKronenNvD(1, 20, 16) = 33.98!
        mKronenNvD(1, 20, 17) = 44.85!
        mKronenNvD(1, 20, 18) = 55.04!
        mKronenNvD(1, 20, 19) = 65.71!
        mKronenNvD(1, 20, 20) = 77.23!
        mKronenNvD(1, 20, 21) = 87.59!
        mKronenNvD(1, 22, 8) = 2.0!
        mKronenNvD(1, 22, 9) = 3.12!
        mKronenNvD(1, 22, 10) = 4.54!
        mKronenNvD(1, 22, 11) = 6.63!
        mKronenNvD(1, 22, 12) = 8.7!
        mKronenNvD(1, 22, 13) = 11.27!
        mKronenNvD(1, 22, 14) = 14.22!
        mKronenNvD(1, 22, 15) = 17.39!
        mKronenNvD(1, 22, 16) = 22.13!
        mKronenNvD(1, 22, 17) = 28.45!
        mKronenNvD(1, 22, 18) = 38.38!
        mKronenNvD(1, 22, 19) = 46.85!
        mKronenNvD(1, 22, 20) = 56.96!
        mKronenNvD(1, 22, 21) = 66.35!
        mKronenNvD(1, 22, 22) = 78.08!
        mKronenNvD(1, 22, 23) = 87.67!
        mKronenNvD(1, 24, 8) = 1.83!
        mKronenNvD(1, 24, 9) = 2.77!
        mKronenNvD(1, 24, 10) = 3.9!
        mKronenNvD(1, 24, 11) = 5.27!
        mKronenNvD(1, 24, 12) = 6.81!
        mKronenNvD(1, 24, 13) = 8.69!
        mKronenNvD(1, 24, 14) = 10.98!
        mKronenNvD(1, 24, 15) = 12.68!
        mKronenNvD(1, 24, 16) = 15.39!
        mKronenNvD(1, 24, 17) = 19.11!
        mKronenNvD(1, 24, 18) = 26.46!
        mKronenNvD(1, 24, 19) = 32.76!
        mKronenNvD(1, 24, 20) = 40.24!
        mKronenNvD(1, 24, 21) = 47.29!
        mKronenNvD(1, 24, 22) = 58.2!
        mKronenNvD(1, 24, 23) = 67.22!
        mKronenNvD(1, 24, 24) = 78.07!
        mKronenNvD(1, 24, 25) = 88.57!
        mKronenNvD(1, 26, 8) = 1.63!
        mKronenNvD(1, 26, 9) = 2.45!
        mKronenNvD(1, 26, 10) = 3.39!
        mKronenNvD(1, 26, 11) = 4.28!
        mKronenNvD(1, 26, 12) = 5.47!
        mKronenNvD(1, 26, 13) = 6.87!
        mKronenNvD(1, 26, 14) = 9.06!
        mKronenNvD(1, 26, 15) = 10.94!
        mKronenNvD(1, 26, 16) = 13.15!
        mKronenNvD(1, 26, 17) = 15.97!
        mKronenNvD(1, 26, 18) = 19.0!
        mKronenNvD(1, 26, 19) = 23.25!
        mKronenNvD(1, 26, 20) = 28.07!
        mKronenNvD(1, 26, 21) = 34.44!
        mKronenNvD(1, 26, 22) = 43.01!
        mKronenNvD(1, 26, 23) = 51.04!
        mKronenNvD(1, 26, 24) = 61.36!
        mKronenNvD(1, 26, 25) = 71.11!
        mKronenNvD(1, 26, 26) = 79.11!
        mKronenNvD(1, 26, 27) = 87.31!
        mKronenNvD(1, 26, 28) = 95.05!
        mKronenNvD(1, 28, 8) = 1.4!
        mKronenNvD(1, 28, 9) = 2.17!
        mKronenNvD(1, 28, 10) = 3.0!
        mKronenNvD(1, 28, 11) = 3.68!
        mKronenNvD(1, 28, 12) = 4.67!
        mKronenNvD(1, 28, 13) = 5.8!
        mKronenNvD(1, 28, 14) = 7.68!
        mKronenNvD(1, 28, 15) = 9.79!
        mKronenNvD(1, 28, 16) = 11.74!
        mKronenNvD(1, 28, 17) = 14.0!
        mKronenNvD(1, 28, 18) = 16.45!
        mKronenNvD(1, 28, 19) = 18.29!
        mKronenNvD(1, 28, 20) = 21.43!
        mKronenNvD(1, 28, 21) = 25.79!
        mKronenNvD(1, 28, 22) = 32.52!
        mKronenNvD(1, 28, 23) = 39.13!
        mKronenNvD(1, 28, 24) = 47.7!
        mKronenNvD(1, 28, 25) = 55.75!
        mKronenNvD(1, 28, 26) = 65.18!
        mKronenNvD(1, 28, 27) = 72.88!
        mKronenNvD(1, 28, 28) = 80.36!
        mKronenNvD(1, 28, 29) = 88.63!
        mKronenNvD(1, 28, 30) = 95.76!
        mKronenNvD(1, 30, 8) = 1.15!
        mKronenNvD(1, 30, 9) = 1.92!
        mKronenNvD(1, 30, 10) = 2.73!
        mKronenNvD(1, 30, 11) = 3.45!
        mKronenNvD(1, 30, 12) = 4.43!
        mKronenNvD(1, 30, 13) = 5.48!
        mKronenNvD(1, 30, 14) = 6.71!
        mKronenNvD(1, 30, 15) = 8.83!
        mKronenNvD(1, 30, 16) = 10.55!
        mKronenNvD(1, 30, 17) = 12.35!
        mKronenNvD(1, 30, 18) = 13.55!
        mKronenNvD(1, 30, 19) = 15.7!
        mKronenNvD(1, 30, 20) = 18.29!
        mKronenNvD(1, 30, 21) = 21.34!
        mKronenNvD(1, 30, 22) = 26.31!
        mKronenNvD(1, 30, 23) = 31.49!
        mKronenNvD(1, 30, 24) = 38.07!
        mKronenNvD(1, 30, 25) = 44.47!
        mKronenNvD(1, 30, 26) = 52.45!
        mKronenNvD(1, 30, 27) = 60.69!
        mKronenNvD(1, 30, 28) = 67.57!
        mKronenNvD(1, 30, 29) = 76.17!
        mKronenNvD(1, 30, 30) = 81.8!
        mKronenNvD(1, 30, 31) = 89.74!
        mKronenNvD(1, 30, 32) = 95.32!
        mKronenNvD(1, 32, 8) = 0.92!
        mKronenNvD(1, 32, 9) = 1.71!
        mKronenNvD(1, 32, 10) = 2.54!
        mKronenNvD(1, 32, 11) = 3.41!
        mKronenNvD(1, 32, 12) = 4.43!
        mKronenNvD(1, 32, 13) = 5.51!
        mKronenNvD(1, 32, 14) = 6.15!
        mKronenNvD(1, 32, 15) = 8.06!
        mKronenNvD(1, 32, 16) = 9.57!
        mKronenNvD(1, 32, 17) = 11.01!
        mKronenNvD(1, 32, 18) = 12.01!
        mKronenNvD(1, 32, 19) = 13.85!
        mKronenNvD(1, 32, 20) = 16.38!
        mKronenNvD(1, 32, 21) = 19.16!
        mKronenNvD(1, 32, 22) = 21.95!
        mKronenNvD(1, 32, 23) = 26.48!
        mKronenNvD(1, 32, 24) = 31.17!
        mKronenNvD(1, 32, 25) = 36.08!
        mKronenNvD(1, 32, 26) = 41.77!
        mKronenNvD(1, 32, 27) = 49.73!
        mKronenNvD(1, 32, 28) = 56.68!
        mKronenNvD(1, 32, 29) = 62.8!
        mKronenNvD(1, 32, 30) = 69.38!
        mKronenNvD(1, 32, 31) = 75.64!
        mKronenNvD(1, 32, 32) = 82.4!
        mKronenNvD(1, 32, 33) = 88.98!
        mKronenNvD(1, 32, 34) = 96.0!
        mKronenNvD(1, 34, 8) = 0.75!
        mKronenNvD(1, 34, 9) = 1.55!
        mKronenNvD(1, 34, 10) = 2.39!
        mKronenNvD(1, 34, 11) = 3.36!
        mKronenNvD(1, 34, 12) = 4.4!
        mKronenNvD(1, 34, 13) = 5.49!
        mKronenNvD(1, 34, 14) = 6.01!
        mKronenNvD(1, 34, 15) = 7.47!
        mKronenNvD(1, 34, 16) = 8.81!
        mKronenNvD(1, 34, 17) = 10.0!
        mKronenNvD(1, 34, 18) = 11.54!
        mKronenNvD(1, 34, 19) = 13.11!
        mKronenNvD(1, 34, 20) = 15.39!
        mKronenNvD(1, 34, 21) = 17.31!
        mKronenNvD(1, 34, 22) = 19.02!
        mKronenNvD(1, 34, 23) = 22.47!
        mKronenNvD(1, 34, 24) = 25.7!
        mKronenNvD(1, 34, 25) = 29.41!
        mKronenNvD(1, 34, 26) = 34.0!
        mKronenNvD(1, 34, 27) = 40.0!
        mKronenNvD(1, 34, 28) = 45.67!
        mKronenNvD(1, 34, 29) = 51.54!
        mKronenNvD(1, 34, 30) = 57.49!
        mKronenNvD(1, 34, 31) = 64.55!
        mKronenNvD(1, 34, 32) = 71.61!
        mKronenNvD(1, 34, 33) = 78.84!
        mKronenNvD(1, 34, 34) = 85.03!
        mKronenNvD(1, 34, 35) = 91.54!
        mKronenNvD(1, 34, 36) = 96.56!
        mKronenNvD(1, 34, 37) = 99.95!
        mKronenNvD(1, 36, 8) = 0.64!
        mKronenNvD(1, 36, 9) = 1.43!
        mKronenNvD(1, 36, 10) = 2.28!
        mKronenNvD(1, 36, 11) = 3.28!
        mKronenNvD(1, 36, 12) = 4.33!
        mKronenNvD(1, 36, 13) = 5.42!
        mKronenNvD(1, 36, 14) = 6.21!
        mKronenNvD(1, 36, 15) = 7.08!
        mKronenNvD(1, 36, 16) = 8.26!
        mKronenNvD(1, 36, 17) = 9.3!
        mKronenNvD(1, 36, 18) = 11.14!
        mKronenNvD(1, 36, 19) = 12.5!
        mKronenNvD(1, 36, 20) = 14.35!
        mKronenNvD(1, 36, 21) = 15.78!
        mKronenNvD(1, 36, 22) = 17.39!
        mKronenNvD(1, 36, 23) = 19.46!
        mKronenNvD(1, 36, 24) = 21.67!
        mKronenNvD(1, 36, 25) = 24.46!
        mKronenNvD(1, 36, 26) = 27.89!
        mKronenNvD(1, 36, 27) = 31.73!
        mKronenNvD(1, 36, 28) = 35.87!
        mKronenNvD(1, 36, 29) = 41.37!
        mKronenNvD(1, 36, 30) = 47.14!
        mKronenNvD(1, 36, 31) = 54.48!
        mKronenNvD(1, 36, 32) = 60.93!
        mKronenNvD(1, 36, 33) = 66.45!
        mKronenNvD(1, 36, 34) = 73.33!
        mKronenNvD(1, 36, 35) = 80.11!
        mKronenNvD(1, 36, 36) = 85.13!
        mKronenNvD(1, 36, 37) = 89.63!
        mKronenNvD(1, 36, 38) = 95.07!
        ' Row 38 is the first row of group 1 filled from column 8 to 40, and all later rows are as
        ' well. Down column 8 the values are not monotonic: they fall from 25.0 at row 8 to 0.6
        ' here and climb again to 0.88 at row 60, so interpolation between rows can move either
        ' way.
        mKronenNvD(1, 38, 8) = 0.6!
        mKronenNvD(1, 38, 9) = 1.36!
        mKronenNvD(1, 38, 10) = 2.2!
        mKronenNvD(1, 38, 11) = 3.19!
        mKronenNvD(1, 38, 12) = 4.22!
        mKronenNvD(1, 38, 13) = 5.29!
        mKronenNvD(1, 38, 14) = 6.37!
        mKronenNvD(1, 38, 15) = 6.88!
        mKronenNvD(1, 38, 16) = 7.93!
        mKronenNvD(1, 38, 17) = 8.92!
        mKronenNvD(1, 38, 18) = 10.81!
        mKronenNvD(1, 38, 19) = 12.0!
        mKronenNvD(1, 38, 20) = 13.46!
        mKronenNvD(1, 38, 21) = 14.58!
        mKronenNvD(1, 38, 22) = 16.19!
        mKronenNvD(1, 38, 23) = 17.45!
        mKronenNvD(1, 38, 24) = 19.06!
        mKronenNvD(1, 38, 25) = 21.21!
        mKronenNvD(1, 38, 26) = 23.99!
        mKronenNvD(1, 38, 27) = 26.16!
        mKronenNvD(1, 38, 28) = 29.15!
        mKronenNvD(1, 38, 29) = 34.29!
        mKronenNvD(1, 38, 30) = 39.33!
        mKronenNvD(1, 38, 31) = 45.42!
        mKronenNvD(1, 38, 32) = 51.37!
        mKronenNvD(1, 38, 33) = 55.83!
        mKronenNvD(1, 38, 34) = 62.21!
        mKronenNvD(1, 38, 35) = 68.3!
        mKronenNvD(1, 38, 36) = 75.71!
        mKronenNvD(1, 38, 37) = 80.61!
        mKronenNvD(1, 38, 38) = 86.4!
        mKronenNvD(1, 38, 39) = 92.0!
        mKronenNvD(1, 38, 40) = 95.84!
        mKronenNvD(1, 40, 8) = 0.61!
        mKronenNvD(1, 40, 9) = 1.34!
        mKronenNvD(1, 40, 10) = 2.15!
        mKronenNvD(1, 40, 11) = 3.09!
        mKronenNvD(1, 40, 12) = 4.08!
        mKronenNvD(1, 40, 13) = 5.1!
        mKronenNvD(1, 40, 14) = 6.42!
        mKronenNvD(1, 40, 15) = 6.87!
        mKronenNvD(1, 40, 16) = 7.82!
        mKronenNvD(1, 40, 17) = 8.86!
        mKronenNvD(1, 40, 18) = 10.55!
        mKronenNvD(1, 40, 19) = 11.63!
        ' Group 1, BHD 41, DuAZopf 20.4: column 20 gives 12.75 in row 40 and 12.21 in row 42, so
        ' 12.75 + (12.21 - 12.75) / 2 × 1 = 12.48; with VolBaumVfm 1.2 and VolKroneEfmmR 0.3 the
        ' factor is 4 × 12.48 × 0.01 ≈ 0.50.
        mKronenNvD(1, 40, 20) = 12.75!
        mKronenNvD(1, 40, 21) = 13.71!
        mKronenNvD(1, 40, 22) = 15.29!
        mKronenNvD(1, 40, 23) = 16.44!
        mKronenNvD(1, 40, 24) = 17.88!
        mKronenNvD(1, 40, 25) = 19.68!
        mKronenNvD(1, 40, 26) = 21.05!
        mKronenNvD(1, 40, 27) = 23.53!
        mKronenNvD(1, 40, 28) = 25.82!
        mKronenNvD(1, 40, 29) = 29.32!
        mKronenNvD(1, 40, 30) = 33.06!
        mKronenNvD(1, 40, 31) = 37.37!
        mKronenNvD(1, 40, 32) = 41.93!
        mKronenNvD(1, 40, 33) = 46.96!
        mKronenNvD(1, 40, 34) = 52.69!
        mKronenNvD(1, 40, 35) = 58.11!
        mKronenNvD(1, 40, 36) = 64.29!
        mKronenNvD(1, 40, 37) = 70.9!
        mKronenNvD(1, 40, 38) = 76.5!
        mKronenNvD(1, 40, 39) = 81.41!
        mKronenNvD(1, 40, 40) = 85.45!
        mKronenNvD(1, 42, 8) = 0.66!
        mKronenNvD(1, 42, 9) = 1.34!
        mKronenNvD(1, 42, 10) = 2.13!
        mKronenNvD(1, 42, 11) = 3.0!
        mKronenNvD(1, 42, 12) = 3.95!
        mKronenNvD(1, 42, 13) = 4.93!
        mKronenNvD(1, 42, 14) = 6.37!
        mKronenNvD(1, 42, 15) = 6.95!
        mKronenNvD(1, 42, 16) = 7.83!
        mKronenNvD(1, 42, 17) = 8.95!
        mKronenNvD(1, 42, 18) = 10.36!
        mKronenNvD(1, 42, 19) = 11.37!
        mKronenNvD(1, 42, 20) = 12.21!
        mKronenNvD(1, 42, 21) = 13.16!
        mKronenNvD(1, 42, 22) = 14.68!
        mKronenNvD(1, 42, 23) = 15.97!
        mKronenNvD(1, 42, 24) = 17.45!
        mKronenNvD(1, 42, 25) = 19.06!
        mKronenNvD(1, 42, 26) = 20.09!
        mKronenNvD(1, 42, 27) = 22.45!
        mKronenNvD(1, 42, 28) = 24.33!
        mKronenNvD(1, 42, 29) = 26.08!
        mKronenNvD(1, 42, 30) = 28.53!
        mKronenNvD(1, 42, 31) = 31.2!
        mKronenNvD(1, 42, 32) = 35.24!
        mKronenNvD(1, 42, 33) = 39.85!
        mKronenNvD(1, 42, 34) = 44.76!
        mKronenNvD(1, 42, 35) = 49.54!
        mKronenNvD(1, 42, 36) = 55.87!
        mKronenNvD(1, 42, 37) = 61.5!
        mKronenNvD(1, 42, 38) = 67.39!
        mKronenNvD(1, 42, 39) = 71.36!
        mKronenNvD(1, 42, 40) = 75.19!
        mKronenNvD(1, 44, 8) = 0.7!
        mKronenNvD(1, 44, 9) = 1.36!
        mKronenNvD(1, 44, 10) = 2.14!
        mKronenNvD(1, 44, 11) = 2.96!
        mKronenNvD(1, 44, 12) = 3.87!
        mKronenNvD(1, 44, 13) = 4.82!
        mKronenNvD(1, 44, 14) = 6.2!
        mKronenNvD(1, 44, 15) = 7.01!
        mKronenNvD(1, 44, 16) = 7.85!
        mKronenNvD(1, 44, 17) = 9.03!
        mKronenNvD(1, 44, 18) = 10.24!
        mKronenNvD(1, 44, 19) = 11.23!
        mKronenNvD(1, 44, 20) = 11.85!
        mKronenNvD(1, 44, 21) = 12.93!
        mKronenNvD(1, 44, 22) = 14.37!
        mKronenNvD(1, 44, 23) = 15.62!
        mKronenNvD(1, 44, 24) = 17.1!
        mKronenNvD(1, 44, 25) = 18.55!
        mKronenNvD(1, 44, 26) = 19.09!
        mKronenNvD(1, 44, 27) = 21.57!
        mKronenNvD(1, 44, 28) = 23.13!
        mKronenNvD(1, 44, 29) = 24.22!
        mKronenNvD(1, 44, 30) = 25.96!
        mKronenNvD(1, 44, 31) = 27.75!
        mKronenNvD(1, 44, 32) = 30.93!
        mKronenNvD(1, 44, 33) = 34.5!
        mKronenNvD(1, 44, 34) = 38.41!
        mKronenNvD(1, 44, 35) = 42.59!
        mKronenNvD(1, 44, 36) = 47.46!
        mKronenNvD(1, 44, 37) = 52.41!
        mKronenNvD(1, 44, 38) = 58.05!
        mKronenNvD(1, 44, 39) = 61.85!
        mKronenNvD(1, 44, 40) = 66.08!
        mKronenNvD(1, 46, 8) = 0.74!
        mKronenNvD(1, 46, 9) = 1.39!
        mKronenNvD(1, 46, 10) = 2.16!
        mKronenNvD(1, 46, 11) = 2.96!
        mKronenNvD(1, 46, 12) = 3.85!
        mKronenNvD(1, 46, 13) = 4.79!
        mKronenNvD(1, 46, 14) = 5.95!
        mKronenNvD(1, 46, 15) = 7.05!
        mKronenNvD(1, 46, 16) = 7.9!
        mKronenNvD(1, 46, 17) = 9.08!
        mKronenNvD(1, 46, 18) = 10.19!
        mKronenNvD(1, 46, 19) = 11.19!
        mKronenNvD(1, 46, 20) = 11.65!
        mKronenNvD(1, 46, 21) = 12.99!
        mKronenNvD(1, 46, 22) = 14.31!
        mKronenNvD(1, 46, 23) = 15.36!
        mKronenNvD(1, 46, 24) = 16.82!
        mKronenNvD(1, 46, 25) = 18.15!
        mKronenNvD(1, 46, 26) = 18.93!
        mKronenNvD(1, 46, 27) = 20.87!
        mKronenNvD(1, 46, 28) = 22.2!
        mKronenNvD(1, 46, 29) = 23.56!
        mKronenNvD(1, 46, 30) = 25.11!
        mKronenNvD(1, 46, 31) = 26.7!
        mKronenNvD(1, 46, 32) = 28.59!
        mKronenNvD(1, 46, 33) = 30.9!
        mKronenNvD(1, 46, 34) = 33.67!
        mKronenNvD(1, 46, 35) = 36.26!
        mKronenNvD(1, 46, 36) = 39.48!
        mKronenNvD(1, 46, 37) = 44.5!
        mKronenNvD(1, 46, 38) = 49.36!
        mKronenNvD(1, 46, 39) = 53.89!
        mKronenNvD(1, 46, 40) = 59.12!
        mKronenNvD(1, 48, 8) = 0.77!
        mKronenNvD(1, 48, 9) = 1.43!
        mKronenNvD(1, 48, 10) = 2.21!
        mKronenNvD(1, 48, 11) = 3.01!
        mKronenNvD(1, 48, 12) = 3.89!
        mKronenNvD(1, 48, 13) = 4.82!
        mKronenNvD(1, 48, 14) = 5.78!
        mKronenNvD(1, 48, 15) = 7.08!
        mKronenNvD(1, 48, 16) = 7.96!
        mKronenNvD(1, 48, 17) = 9.11!
        mKronenNvD(1, 48, 18) = 10.13!
        mKronenNvD(1, 48, 19) = 11.16!
        mKronenNvD(1, 48, 20) = 11.64!
        mKronenNvD(1, 48, 21) = 13.07!
        mKronenNvD(1, 48, 22) = 14.28!
        mKronenNvD(1, 48, 23) = 15.21!
        mKronenNvD(1, 48, 24) = 16.62!
        mKronenNvD(1, 48, 25) = 17.87!
        mKronenNvD(1, 48, 26) = 18.88!
        mKronenNvD(1, 48, 27) = 20.37!
        mKronenNvD(1, 48, 28) = 21.57!
        mKronenNvD(1, 48, 29) = 23.1!
        mKronenNvD(1, 48, 30) = 24.53!
        mKronenNvD(1, 48, 31) = 26.03!
        mKronenNvD(1, 48, 32) = 27.72!
        mKronenNvD(1, 48, 33) = 29.07!
        mKronenNvD(1, 48, 34) = 30.51!
        mKronenNvD(1, 48, 35) = 32.55!
        mKronenNvD(1, 48, 36) = 34.36!
        mKronenNvD(1, 48, 37) = 37.63!
        mKronenNvD(1, 48, 38) = 41.18!
        mKronenNvD(1, 48, 39) = 47.48!
        mKronenNvD(1, 48, 40) = 53.3!
        mKronenNvD(1, 50, 8) = 0.8!
        mKronenNvD(1, 50, 9) = 1.49!
        mKronenNvD(1, 50, 10) = 2.28!
        mKronenNvD(1, 50, 11) = 3.11!
        mKronenNvD(1, 50, 12) = 3.99!
        mKronenNvD(1, 50, 13) = 4.92!
        mKronenNvD(1, 50, 14) = 5.69!
        mKronenNvD(1, 50, 15) = 7.1!
        mKronenNvD(1, 50, 16) = 8.05!
        mKronenNvD(1, 50, 17) = 9.13!
        mKronenNvD(1, 50, 18) = 10.07!
        mKronenNvD(1, 50, 19) = 11.12!
        mKronenNvD(1, 50, 20) = 11.79!
        mKronenNvD(1, 50, 21) = 13.13!
        mKronenNvD(1, 50, 22) = 14.23!
        mKronenNvD(1, 50, 23) = 15.17!
        mKronenNvD(1, 50, 24) = 16.5!
        mKronenNvD(1, 50, 25) = 17.7!
        mKronenNvD(1, 50, 26) = 18.82!
        mKronenNvD(1, 50, 27) = 20.06!
        mKronenNvD(1, 50, 28) = 21.22!
        mKronenNvD(1, 50, 29) = 22.66!
        mKronenNvD(1, 50, 30) = 23.99!
        mKronenNvD(1, 50, 31) = 25.41!
        mKronenNvD(1, 50, 32) = 26.92!
        mKronenNvD(1, 50, 33) = 28.15!
        mKronenNvD(1, 50, 34) = 28.94!
        mKronenNvD(1, 50, 35) = 31.47!
        mKronenNvD(1, 50, 36) = 33.09!
        mKronenNvD(1, 50, 37) = 34.81!
        mKronenNvD(1, 50, 38) = 38.5!
        mKronenNvD(1, 50, 39) = 43.05!
        mKronenNvD(1, 50, 40) = 48.28!
        mKronenNvD(1, 52, 8) = 0.82!
        mKronenNvD(1, 52, 9) = 1.55!
        mKronenNvD(1, 52, 10) = 2.36!
        mKronenNvD(1, 52, 11) = 3.22!
        mKronenNvD(1, 52, 12) = 4.1!
        mKronenNvD(1, 52, 13) = 5.04!
        mKronenNvD(1, 52, 14) = 5.7!
        mKronenNvD(1, 52, 15) = 7.1!
        mKronenNvD(1, 52, 16) = 8.12!
        mKronenNvD(1, 52, 17) = 9.13!
        mKronenNvD(1, 52, 18) = 10.0!
        mKronenNvD(1, 52, 19) = 11.06!
        mKronenNvD(1, 52, 20) = 12.01!
        mKronenNvD(1, 52, 21) = 13.16!
        mKronenNvD(1, 52, 22) = 14.17!
        mKronenNvD(1, 52, 23) = 15.16!
        mKronenNvD(1, 52, 24) = 16.41!
        mKronenNvD(1, 52, 25) = 17.58!
        mKronenNvD(1, 52, 26) = 18.74!
        mKronenNvD(1, 52, 27) = 19.85!
        mKronenNvD(1, 52, 28) = 21.01!
        mKronenNvD(1, 52, 29) = 22.25!
        mKronenNvD(1, 52, 30) = 23.49!
        mKronenNvD(1, 52, 31) = 24.83!
        mKronenNvD(1, 52, 32) = 26.19!
        mKronenNvD(1, 52, 33) = 27.3!
        mKronenNvD(1, 52, 34) = 28.2!
        mKronenNvD(1, 52, 35) = 30.25!
        mKronenNvD(1, 52, 36) = 31.28!
        mKronenNvD(1, 52, 37) = 33.56!
        mKronenNvD(1, 52, 38) = 36.34!
        mKronenNvD(1, 52, 39) = 40.03!
        mKronenNvD(1, 52, 40) = 43.73!
        mKronenNvD(1, 54, 8) = 0.84!
        mKronenNvD(1, 54, 9) = 1.59!
        mKronenNvD(1, 54, 10) = 2.42!
        mKronenNvD(1, 54, 11) = 3.31!
        mKronenNvD(1, 54, 12) = 4.19!
        mKronenNvD(1, 54, 13) = 5.14!
        mKronenNvD(1, 54, 14) = 5.81!
        mKronenNvD(1, 54, 15) = 7.08!
        mKronenNvD(1, 54, 16) = 8.17!
        mKronenNvD(1, 54, 17) = 9.11!
        mKronenNvD(1, 54, 18) = 9.92!
        mKronenNvD(1, 54, 19) = 11.0!
        mKronenNvD(1, 54, 20) = 12.18!
        mKronenNvD(1, 54, 21) = 13.16!
        mKronenNvD(1, 54, 22) = 14.1!
        mKronenNvD(1, 54, 23) = 15.14!
        mKronenNvD(1, 54, 24) = 16.3!
        mKronenNvD(1, 54, 25) = 17.45!
        mKronenNvD(1, 54, 26) = 18.64!
        mKronenNvD(1, 54, 27) = 19.64!
        mKronenNvD(1, 54, 28) = 20.8!
        mKronenNvD(1, 54, 29) = 21.87!
        mKronenNvD(1, 54, 30) = 23.03!
        mKronenNvD(1, 54, 31) = 24.3!
        mKronenNvD(1, 54, 32) = 25.51!
        mKronenNvD(1, 54, 33) = 26.53!
        mKronenNvD(1, 54, 34) = 27.52!
        mKronenNvD(1, 54, 35) = 29.14!
        mKronenNvD(1, 54, 36) = 30.53!
        mKronenNvD(1, 54, 37) = 32.42!
        mKronenNvD(1, 54, 38) = 34.46!
        mKronenNvD(1, 54, 39) = 37.42!
        mKronenNvD(1, 54, 40) = 40.64!
        mKronenNvD(1, 56, 8) = 0.86!
        mKronenNvD(1, 56, 9) = 1.63!
        mKronenNvD(1, 56, 10) = 2.47!
        mKronenNvD(1, 56, 11) = 3.37!
        mKronenNvD(1, 56, 12) = 4.25!
        mKronenNvD(1, 56, 13) = 5.21!
        mKronenNvD(1, 56, 14) = 5.99!
        mKronenNvD(1, 56, 15) = 7.05!
        mKronenNvD(1, 56, 16) = 8.2!
        mKronenNvD(1, 56, 17) = 9.08!
        mKronenNvD(1, 56, 18) = 9.84!
        mKronenNvD(1, 56, 19) = 10.92!
        mKronenNvD(1, 56, 20) = 12.3!
        mKronenNvD(1, 56, 21) = 13.15!
        mKronenNvD(1, 56, 22) = 14.01!
        mKronenNvD(1, 56, 23) = 15.09!
        mKronenNvD(1, 56, 24) = 16.18!
        mKronenNvD(1, 56, 25) = 17.32!
        mKronenNvD(1, 56, 26) = 18.53!
        mKronenNvD(1, 56, 27) = 19.42!
        mKronenNvD(1, 56, 28) = 20.59!
        mKronenNvD(1, 56, 29) = 21.52!
        mKronenNvD(1, 56, 30) = 22.61!
        mKronenNvD(1, 56, 31) = 23.82!
        mKronenNvD(1, 56, 32) = 24.9!
        mKronenNvD(1, 56, 33) = 25.84!
        mKronenNvD(1, 56, 34) = 26.91!
        mKronenNvD(1, 56, 35) = 28.15!
        mKronenNvD(1, 56, 36) = 29.84!
        mKronenNvD(1, 56, 37) = 31.38!
        mKronenNvD(1, 56, 38) = 32.65!
        mKronenNvD(1, 56, 39) = 35.22!
        mKronenNvD(1, 56, 40) = 37.0!
        mKronenNvD(1, 58, 8) = 0.87!
        mKronenNvD(1, 58, 9) = 1.66!
        mKronenNvD(1, 58, 10) = 2.5!
        mKronenNvD(1, 58, 11) = 3.42!
        mKronenNvD(1, 58, 12) = 4.29!
        mKronenNvD(1, 58, 13) = 5.24!
        mKronenNvD(1, 58, 14) = 6.15!
        mKronenNvD(1, 58, 15) = 7.01!
        mKronenNvD(1, 58, 16) = 8.19!
        mKronenNvD(1, 58, 17) = 9.02!
        mKronenNvD(1, 58, 18) = 9.75!
        mKronenNvD(1, 58, 19) = 10.84!
        mKronenNvD(1, 58, 20) = 12.37!
        mKronenNvD(1, 58, 21) = 13.1!
        mKronenNvD(1, 58, 22) = 13.91!
        mKronenNvD(1, 58, 23) = 15.02!
        mKronenNvD(1, 58, 24) = 16.05!
        mKronenNvD(1, 58, 25) = 17.17!
        mKronenNvD(1, 58, 26) = 18.4!
        mKronenNvD(1, 58, 27) = 19.21!
        mKronenNvD(1, 58, 28) = 20.37!
        mKronenNvD(1, 58, 29) = 21.19!
        mKronenNvD(1, 58, 30) = 22.23!
        mKronenNvD(1, 58, 31) = 23.38!
        mKronenNvD(1, 58, 32) = 24.35!
        mKronenNvD(1, 58, 33) = 25.22!
        mKronenNvD(1, 58, 34) = 26.35!
        mKronenNvD(1, 58, 35) = 27.27!
        mKronenNvD(1, 58, 36) = 29.21!
        mKronenNvD(1, 58, 37) = 30.44!
        mKronenNvD(1, 58, 38) = 31.9!
        mKronenNvD(1, 58, 39) = 32.44!
        mKronenNvD(1, 58, 40) = 33.84!
        ' Row 60 of group 1 is, like row 60 of group 0, read without interpolation. Its last cell,
        ' 32.13 at column 40, is the value every group 1 tree at or beyond both clamps receives
        ' before scaling.
        mKronenNvD(1, 60, 8) = 0.88!
        mKronenNvD(1, 60, 9) = 1.68!
        mKronenNvD(1, 60, 10) = 2.52!
        mKronenNvD(1, 60, 11) = 3.44!
        mKronenNvD(1, 60, 12) = 4.31!
        mKronenNvD(1, 60, 13) = 5.25!
        mKronenNvD(1, 60, 14) = 6.25!
        mKronenNvD(1, 60, 15) = 6.94!
        mKronenNvD(1, 60, 16) = 8.16!
        mKronenNvD(1, 60, 17) = 8.95!
        mKronenNvD(1, 60, 18) = 9.66!
        mKronenNvD(1, 60, 19) = 10.74!
        mKronenNvD(1, 60, 20) = 12.4!
        mKronenNvD(1, 60, 21) = 13.04!
        mKronenNvD(1, 60, 22) = 13.79!
        mKronenNvD(1, 60, 23) = 14.92!
        mKronenNvD(1, 60, 24) = 15.91!
        mKronenNvD(1, 60, 25) = 17.02!
        mKronenNvD(1, 60, 26) = 18.26!
        mKronenNvD(1, 60, 27) = 19.0!
        mKronenNvD(1, 60, 28) = 20.16!
        mKronenNvD(1, 60, 29) = 20.89!
        mKronenNvD(1, 60, 30) = 21.88!
        mKronenNvD(1, 60, 31) = 22.99!
        mKronenNvD(1, 60, 32) = 23.86!
        mKronenNvD(1, 60, 33) = 24.67!
        mKronenNvD(1, 60, 34) = 25.86!
        mKronenNvD(1, 60, 35) = 26.5!
        mKronenNvD(1, 60, 36) = 27.64!
        mKronenNvD(1, 60, 37) = 28.61!
        mKronenNvD(1, 60, 38) = 30.23!
        mKronenNvD(1, 60, 39) = 31.07!
        mKronenNvD(1, 60, 40) = 32.13!
        ' Changes a caller makes to the returned array stay in that array; the next call builds a
        ' new one from these literals.
        Return mKronenNvD

    End Function

    '****************************************************************************************
    Public Shared Sub OpenErrorForm()
		' Every call opens a new error list window as an MDI child of form1HE; a window already
		' open is not reused. Cursor.Current holds only until the message loop runs again, so the
		' wait cursor ends on its own and nothing here resets it.
		System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        ' form1HE has to be an MDI container, with IsMdiContainer set, before it can serve as
        ' MdiParent; setting MdiParent to any other form throws ArgumentException.
        Dim frmError As New formError
        With frmError
            .MdiParent = form1HE
            .Text = "Fehler- und Hinweisliste"
            ' Show returns at once, so the caller goes on while the list is open. No field of this
            ' class keeps the window, so it can only be reached through the MDI parent's
            ' MdiChildren.
            .Show()
        End With
    End Sub
End Class
