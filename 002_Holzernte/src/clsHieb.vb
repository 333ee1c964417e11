''' <summary>
''' Records of the harvest tables as the import of older data (clsImportAltdaten) writes them: one
''' class per target table, one property per column.
''' </summary>
Public Class clsHieb

    ''' <summary>One row of harvest header, table M1HiebID.</summary>
    Public Class M1Hieb
        Public Property IDHerkunft As Integer
        Public Property IDFBNummer As Integer
        Public Property IDKalkulationsart As Integer
        ''' <summary>
        ''' Jahr is a Short, which holds -32768 to 32767, so a year fits. An Integer source needs a
        ''' narrowing conversion, and CShort(40000) throws an OverflowException.
        ''' </summary>
        Public Property Jahr As Short
        ''' <summary>
        ''' FAernte71 is a Short while FBernte71 is an Integer. A value above 32767 fits only
        ''' FBernte71, so the two cannot be swapped without a conversion that may overflow.
        ''' </summary>
        Public Property FAernte71 As Short
        Public Property FBernte71 As Integer
        Public Property Hieb As Integer
        Public Property Variante As Integer
        Public Property VarInfo As String
        ''' <summary>
        ''' Date is a value type, so assigning Nothing to Datenstand stores the type's default value
        ''' rather than a null. A database NULL has to be handled before it is assigned here.
        ''' </summary>
        Public Property Datenstand As Date
        Public Property FaName As String
        Public Property FbName As String
        Public Property Betriebsklasse As String
        Public Property Distrikt As String
        Public Property Abteilung As String
        Public Property BehandlungsEinheit As String
        Public Property Teilflaeche As String
        Public Property Revier As String
        Public Property DringlichkeitID As Short
        Public Property NutzartID As Short
        ''' <summary>
        ''' Single keeps about seven significant digits, so 12345.678 is held as 12345.68. Results
        ''' computed from Hiebsflaeche_ha carry that precision, not Double precision.
        ''' </summary>
        Public Property Hiebsflaeche_ha As Single
        ''' <summary>
        ''' All properties in these classes are auto-implemented with no checks. An unset Boolean
        ''' reads False, numbers read 0 and strings read Nothing, so a zero or False here cannot be
        ''' told apart from a value that was never set.
        ''' </summary>
        Public Property FlagSelbstwerber As Boolean
        ''' <summary>
        ''' These M2- and M4-prefixed settings sit on the header row itself, next to the separate M2
        ''' and M4 record classes below.
        ''' </summary>
        Public Property M2ErhebungsArtID As Short
        Public Property M2AnzProbe As Short
        Public Property M2StichprobeFormID As Short
        Public Property M2Groesse As Single
        Public Property M4OptimierungsartID As Short
        Public Property M4SortierungsartID As Short
        Public Property M4EnergieHolzFlag As Boolean
        Public Property VerfahrensName As String
        Public Property FlagModell As Boolean
        Public Property Changeable As Boolean
        Public Property GesperrtU As Boolean
        Public Property ExterneDatei As String
        Public Property ExterneTabelle As String
        ''' <summary>
        ''' ImportAltdatenKey is a String on the header only. Among the M2 to M6 records, IDHieb is
        ''' the one property they all share.
        ''' </summary>
        Public Property ImportAltdatenKey As String
    End Class

    ''' <summary>One row of table M2BaInfo.</summary>
    Public Class M2BaInfo
        ''' <summary>
        ''' IDHieb is the first property of every M2 to M6 record class. Rows of those tables are
        ''' grouped by it, and its Integer type matches in all of them.
        ''' </summary>
        Public Property IDHieb As Integer
        Public Property IDBa As Short
        Public Property Bemerkung As String
        Public Property Datenstand As Date
    End Class

    ''' <summary>One row of table M2BaKollInfo.</summary>
    Public Class M2BaKollInfo
        ''' <summary>
        ''' This class names the tree-species and collective columns IDBaumart and Kollektiv, while
        ''' the other records use BaumartID and KollektivID. The types are Short in both cases, so
        ''' only the names differ when values are moved between them.
        ''' </summary>
        Public Property IDHieb As Integer
        Public Property IDBaumart As Short
        Public Property Kollektiv As Short
        Public Property Aushieb As Single
        Public Property BHDAbrundenID As Short
        Public Property BHDVonBis As String
        Public Property EinheitAushiebID As Short
        Public Property EinheitSLID As Short
        Public Property EKluppe As Boolean
        Public Property FStufeID As Integer
        Public Property HoehenArtID As Short
        Public Property HStufeID As Short
        Public Property KurvenNr As Short
        ''' <summary>
        ''' The M3_-prefixed values live in this M2 record and mix Integer and Single. Assigning a
        ''' fractional value to one of the Integer ones rounds it: CInt(4.5) gives 4 and CInt(5.5)
        ''' gives 6, because VB rounds halves to even.
        ''' </summary>
        Public Property M3_AzopfMax_cmmR As Integer
        Public Property M3_AzopfMin_cmmR As Integer
        Public Property M3_BHDMax_cmmR As Integer
        Public Property M3_BHDMin_cmmR As Integer
        Public Property M3_GueteLaengeID As Short
        Public Property M3_KbruchAnt_pz As Integer
        Public Property M3_KroneNutz_pz As Integer
        Public Property M3_TLaenge_m As Single
        Public Property M3_XholzAnteil_pz As Integer
        Public Property M3_XholzBHD_cmmR As Integer
        Public Property M3_XholzLaenge_m As Single
        ''' <summary>
        ''' mBHD_cmmR is a Single, but M2BHD.BHD_cmmR is a Short. Copying 23.5 into the Short yields
        ''' 24, and copying 22.5 yields 22, under round-half-to-even.
        ''' </summary>
        Public Property mBHD_cmmR As Single
        Public Property MessHoehe_m As Single
        Public Property mHoehe_m As Single
        Public Property SchaetzartID As Short
        Public Property SLaenge As Single
        Public Property VerteilungsbreiteID As Short
    End Class

    ''' <summary>One row of table M2BHD.</summary>
    Public Class M2BHD
        Public Property IDHieb As Integer
        Public Property BaumartID As Short
        Public Property KollektivID As Short
        ''' <summary>
        ''' BHD_cmmR is a Short here but a Single in M2Hoehe, so the same column name carries
        ''' different precision in the two records.
        ''' </summary>
        Public Property BHD_cmmR As Short
        ''' <summary>
        ''' Anzahl is an Integer, so counts up to 2147483647 fit. Summing many rows into an Integer
        ''' can still overflow and throw.
        ''' </summary>
        Public Property Anzahl As Integer
        Public Property AstfreieSL_m As Single
    End Class

    ''' <summary>One row of table M2Hoehe.</summary>
    Public Class M2Hoehe
        Public Property IDHieb As Integer
        Public Property BaumartID As Short
        Public Property KollektivID As Short
        ''' <summary>
        ''' IDBHD is an Integer here but a Short in M3GueteBHD and M3GueteStamm. Moving a value from
        ''' here into those classes narrows it and throws above 32767.
        ''' </summary>
        Public Property IDBHD As Integer
        Public Property BHD_cmmR As Single
        Public Property Hoehe_m As Single
    End Class

    ''' <summary>One row of table M3GueteBHD.</summary>
    Public Class M3GueteBHD
        Public Property IDHieb As Integer
        Public Property BaumartID As Short
        Public Property KollektivID As Short
        Public Property IDBHD As Short
        ''' <summary>
        ''' IDHerkunft appears in both M3 quality records alongside IDHieb, so a row carries two
        ''' Integer references.
        ''' </summary>
        Public Property IDGQual As Short
        Public Property IDHerkunft As Integer
    End Class

    ''' <summary>One row of table M3GueteIL.</summary>
    Public Class M3GueteIL
        Public Property IDHieb As Integer
        Public Property BaumartID As Short
        Public Property KollektivID As Short
        Public Property GueteID As Short
        Public Property IDGQual As Short
        Public Property IDHerkunft As Integer
        ''' <summary>
        ''' StammAnt_pz is a Double, while the other _pz properties in these classes are Single,
        ''' Integer or Short. Widening CSng(0.1) to Double gives 0.100000001490116, so exact
        ''' comparisons across these types can fail.
        ''' </summary>
        Public Property StammAnt_pz As Double
    End Class

    ''' <summary>One row of table M3GueteStamm.</summary>
    Public Class M3GueteStamm
        Public Property IDHieb As Integer
        Public Property BaumartID As Short
        Public Property KollektivID As Short
        Public Property IDBHD As Short
        Public Property IDGueteKoll As Short
        ''' <summary>
        ''' There are three grade ids but two Integer lengths. Any fractional length is rounded
        ''' half-to-even when converted in, so 4.5 becomes 4.
        ''' </summary>
        Public Property GueteID1 As Short
        Public Property GueteID2 As Short
        Public Property GueteID3 As Short
        Public Property Laenge1_m As Integer
        Public Property Laenge2_m As Integer
        Public Property StammAnt_pz As Double
    End Class

    ''' <summary>One row of table M4EnergieHolzNutzung.</summary>
    Public Class M4EnergieHolzNutzung
        Public Property IDHieb As Integer
        Public Property IDBaumartGruppe As Short
        ''' <summary>
        ''' The percentage-like values here are Short, so 12.5 assigned through CShort becomes 12.
        ''' </summary>
        Public Property DerbholzNutz_pz As Short
        Public Property Dmax_cmmR As Short
        Public Property ReisigNutz_pz As Short
    End Class

    ''' <summary>One row of table M4Los.</summary>
    Public Class M4Los
        ''' <summary>
        ''' IDHieb, BaumartID, KollektivID and IDLosNr open M4Los, M5Holzpreis, M5KLPreis and
        ''' M5ZuAbschlag with the same types. M5LosWert carries only IDHieb, BaumartID, IDLosNr and
        ''' IDGuete as its leading ids.
        ''' </summary>
        Public Property IDHieb As Integer
        Public Property BaumartID As Short
        Public Property KollektivID As Short
        Public Property IDLosNr As Short
        Public Property Sortiment As String
        Public Property HKSSorteID As Short
        Public Property Prioritaet As Short
        Public Property GuetevonID As Short
        Public Property GueteBisID As Short
        ''' <summary>
        ''' NaechstAbschnittGute is an Integer here but a Short in VorgabeSortiment. Copying from
        ''' the Vorgabe record widens without loss, while copying back narrows.
        ''' </summary>
        Public Property NaechstAbschnittGute As Integer
        Public Property Klammerstamm As Boolean
        Public Property Baumfallende As Boolean
        Public Property KranBaum As Boolean
        Public Property KranWipfel As Boolean
        Public Property LaengeMin_m As Single
        Public Property LaengeMax_m As Single
        Public Property ZugBezGrID As Short
        ''' <summary>
        ''' ZugabeWert is a Single here but a Short in VorgabeSortiment. Copying 0.5 into the Short
        ''' gives 0, and 1.5 gives 2.
        ''' </summary>
        Public Property ZugabeWert As Single
        Public Property ZugabeEinheit As String
        Public Property LaengeRund_m As Single
        ''' <summary>
        ''' The four diameter bounds are Integer here and Single in VorgabeSortiment, so fractional
        ''' defaults lose their fraction when copied into a lot.
        ''' </summary>
        Public Property DmMin_cm As Integer
        Public Property DmMax_cm As Integer
        Public Property DzMin_cm As Integer
        Public Property DzMax_cm As Integer
        Public Property FlagDmDzmRind As Boolean
        Public Property Entrindet As Boolean
        Public Property Mittenring As Boolean
        Public Property Vermessen As Boolean
        Public Property Abgelaengt As Boolean
        Public Property Gesetzt As Boolean
        Public Property Abgelegt As Boolean
        ''' <summary>
        ''' MengeMin and MengeMax are set independently, and nothing here keeps MengeMin at or below
        ''' MengeMax.
        ''' </summary>
        Public Property MengeMin As Single
        Public Property MengeMax As Single
        Public Property EinheitMengeID As Short
    End Class

    ''' <summary>One row of table M5Holzpreise.</summary>
    Public Class M5Holzpreis
        ''' <summary>
        ''' This record keeps the sale terms of one lot and grade, and its columns from Sortiment on
        ''' repeat those of VorgabeHolzpreise. MwSt_pz and the lot, collective and OptiDuArtID ids
        ''' appear only here.
        ''' </summary>
        Public Property IDHieb As Integer
        Public Property BaumartID As Short
        Public Property KollektivID As Short
        Public Property IDLosNr As Short
        Public Property IDGuete As Short
        Public Property OptiDuArtID As Short
        Public Property Sortiment As String
        Public Property Kaeufer As String
        Public Property EinheitMengeID As Short
        Public Property EinheitErloesID As Short
        Public Property FlagDPreis As Boolean
        ''' <summary>
        ''' FlagDPreis and Dpreis are independent properties. Setting the flag does not change
        ''' Dpreis, which stays 0 unless assigned.
        ''' </summary>
        Public Property Dpreis As Single
        Public Property Skonto_pz As Single
        Public Property MwSt_pz As Single
    End Class

    ''' <summary>One row of table M5KLPreise.</summary>
    Public Class M5KLPreis
        Public Property IDHieb As Integer
        Public Property BaumartID As Short
        Public Property KollektivID As Short
        Public Property IDLosNr As Short
        Public Property IDGuete As Short
        ''' <summary>
        ''' HKSKlID and Preis match VorgabeKlassenPreise by name and type, so these values copy
        ''' across without conversion.
        ''' </summary>
        Public Property HKSKlID As Short
        Public Property Preis As Single
    End Class

    ''' <summary>One row of table M5LosWert.</summary>
    Public Class M5LosWert
        Public Property IDHieb As Integer
        Public Property BaumartID As Short
        Public Property IDLosNr As Short
        Public Property IDGuete As Short
        ''' <summary>
        ''' Dmin_mm is an Integer and Dmax_mm a Single. Comparing them widens the Integer to Single,
        ''' which is exact only up to 16777216.
        ''' </summary>
        Public Property Dmin_mm As Integer
        Public Property Dmax_mm As Single
        Public Property WertOptimierung As Single
        Public Property Laenge_cm As Integer
    End Class

    ''' <summary>One row of table M5ZuAbschlag.</summary>
    Public Class M5ZuAbschlag
        Public Property IDHieb As Integer
        Public Property BaumartID As Short
        Public Property KollektivID As Short
        Public Property IDLosNr As Short
        Public Property IDGuete As Short
        ''' <summary>
        ''' IDZuAb and Abschlag mirror VorgabeZuAbschlag in name and type. Here they are keyed by
        ''' the lot and grade, and there by IDPreis.
        ''' </summary>
        Public Property IDZuAb As Short
        Public Property Abschlag As Single
    End Class

    ''' <summary>One row of table M6Teilarbeit.</summary>
    Public Class M6Teilarbeit
        ''' <summary>
        ''' From IDTeilarbeit to SeilZuschlagBodMS, these properties match VorgabeTeilarbeit by name
        ''' and type, one for one. A copy between the two is plain assignment, and a column added to
        ''' one must be added to the other for such copies to stay complete.
        ''' </summary>
        Public Property IDHieb As Integer
        Public Property IDTeilarbeit As Short
        Public Property BaID As Short
        Public Property TeilarbeitArtID As Short
        Public Property LohnformID As Short
        Public Property EinsatzID As Short
        ''' <summary>
        ''' Flaechenanteil_pz is a Single, so a value such as 33.3 is stored to about seven digits,
        ''' not exactly.
        ''' </summary>
        Public Property Flaechenanteil_pz As Single
        Public Property BegrenzungsartID As Short
        Public Property Begrenzung As String
        Public Property LNK_pz As Single
        ''' <summary>
        ''' Rotte is a Short and appears again in M6ESTStuecksatz for the same IDHieb and
        ''' IDTeilarbeit pair.
        ''' </summary>
        Public Property Rotte As Short
        Public Property UnternehmerZu_pz As Single
        Public Property MwSt_pz As Single
        ''' <summary>
        ''' FlagStckMwSt is separate from MwSt_pz. A record can carry a rate while the flag is
        ''' False, and the other way round.
        ''' </summary>
        Public Property FlagStckMwSt As Boolean
        Public Property ZeitStckMaschineID As Short
        Public Property ZeitStckBezugID As Short
        Public Property ZeitStckBezug_Wert As Single
        Public Property ZeitStckZuschlag_pz As Single
        Public Property ZeitTarifID As Short
        Public Property ZeitEinheitID As Short
        Public Property ZeitFASproMAS As Single
        Public Property ZeitAnzahl As Single
        Public Property ZeitLeistungMaschine As Single
        Public Property ZeitArbZeit As Single
        Public Property ZeitMSZeit As Single
        Public Property ZeitLohn_EURh As Single
        Public Property ZeitESTMSSatz_EURh As Single
        Public Property ZeitSonstKosten_EUR As Single
        ''' <summary>
        ''' The Stck properties form a second block next to the Zeit block, with tariff and unit ids
        ''' as Short and amounts as Single.
        ''' </summary>
        Public Property StckTarifID As Short
        Public Property StckEinheitID As Short
        Public Property StckAnzahl As Single
        Public Property StckLohnKosten As Single
        Public Property StckSachkosten As Single
        Public Property StckDauer_h As Single
        Public Property ESTSockellohn_EURh As Single
        Public Property ESTSeilGarantieLohn_EURh As Single
        Public Property ESTSeilVerdienstGrenze_EURh As Single
        Public Property ESTSeilGfaktArbeiter_CtMin As Single
        Public Property ESTSeilGfaktMS_CtMin As Single
        Public Property ESTSeilZeitWerkzeug_EURh As Single
        Public Property ESTSeilZeitgrad_pz As Single
        Public Property ESTZuschlagA_pz As Single
        Public Property ESTZuschlagSth_pz As Single
        Public Property ESTVorliefEntfIL_m As Single
        Public Property ESTVorliefEntfIS_m As Single
        Public Property ESTStosslaengeIS_m As Single
        Public Property FlagESTEntrindetManuell As Boolean
        Public Property ESTEntrindAbKlasseID As Short
        ''' <summary>
        ''' Unlike the Single percentages above, these three ESTEntrind values are Short, so 12.5
        ''' assigned to them becomes 12.
        ''' </summary>
        Public Property ESTEntrindimSaft_pz As Short
        Public Property ESTEntrindausserSaft_pz As Short
        Public Property ESTEntrindnachtraeglich_pz As Short
        Public Property SeilTarifID As Short
        ''' <summary>
        ''' SeilRueckEntf is a Short, while SeilKorrFakt and the other Seil amounts that follow are
        ''' Single.
        ''' </summary>
        Public Property SeilRueckEntf As Short
        Public Property SeilKorrFakt As Single
        Public Property SeilZeitMietsatz_EURMAS As Single
        Public Property SeilZuschlagAodArb As Single
        Public Property SeilZuschlagBodMS As Single
    End Class

    ''' <summary>One row of table M6ESTStuecksaetze.</summary>
    Public Class M6ESTStuecksatz
        ''' <summary>
        ''' IDHieb and IDTeilarbeit open this class and the three M6 classes after it, tying each
        ''' row to one M6Teilarbeit row of the same harvest.
        ''' </summary>
        Public Property IDHieb As Integer
        Public Property IDTeilarbeit As Short
        Public Property KostenartID As Short
        Public Property EinheitID As Short
        Public Property AnzahlEinheit As Single
        Public Property LohnKosten As Single
        Public Property Sachkosten As Single
        Public Property Zuschlag_pz As Single
        ''' <summary>
        ''' FlagMwSt and MwSt_pz are set independently here, just as FlagStckMwSt and MwSt_pz are in
        ''' M6Teilarbeit.
        ''' </summary>
        Public Property FlagMwSt As Boolean
        Public Property MwSt_pz As Single
        Public Property Dauer_h As Single
        Public Property Rotte As Short
        Public Property LNK_pz As Single
    End Class

    ''' <summary>One row of table M6TeilarbeitLos.</summary>
    Public Class M6TeilarbeitLos
        Public Property IDHieb As Integer
        Public Property IDTeilarbeit As Short
        ''' <summary>
        ''' IDLosNr is a Short, as in M4Los, so a row here pairs a work step with a lot number
        ''' without conversion.
        ''' </summary>
        Public Property IDLosNr As Short
        Public Property BaumartID As Short
    End Class

    ''' <summary>One row of table M6ZuschlagBaumWV.</summary>
    Public Class M6ZuschlagBaumWV
        Public Property IDHieb As Integer
        Public Property IDTeilarbeit As Short
        Public Property BaumartID As Short
        Public Property FlagKurzholz As Boolean
        Public Property FlagVermessen As Boolean
    End Class

    ''' <summary>One row of table M6ZuschlagBaumESTuKSV.</summary>
    Public Class M6ZuschlagBaumESTuKSV
        Public Property IDHieb As Integer
        Public Property IDTeilarbeit As Short
        Public Property BaumartID As Short
        Public Property FlagEntrindet As Boolean
        ''' <summary>
        ''' Hoehenstufe is a Short and SummeZuschlagB a Single, so any sum assigned here is held to
        ''' Single precision.
        ''' </summary>
        Public Property Hoehenstufe As Short
        Public Property SummeZuschlagB As Single
    End Class

    ''' <summary>One row of table Vor4Sortimente.</summary>
    Public Class VorgabeSortiment
        ''' <summary>
        ''' This default-sortiment row is keyed by its own Integer IDSortiment and carries no
        ''' IDHieb, so it stands apart from any single harvest.
        ''' </summary>
        Public Property IDSortiment As Integer
        Public Property BaumartID As Short
        Public Property Sortiment As String
        Public Property SortimentName As String
        Public Property Datum As Date
        ''' <summary>
        ''' HKSSorteID is spelled IDHksSorte in VorgabeHolzpreise, though both are Short.
        ''' </summary>
        Public Property HKSSorteID As Short
        Public Property GuetevonID As Short
        Public Property GueteBisID As Short
        Public Property NaechstAbschnittGute As Short
        Public Property Klammerstamm As Boolean
        Public Property Baumfallende As Boolean
        Public Property KranBaum As Boolean
        Public Property KranWipfel As Boolean
        Public Property LaengeMin_m As Single
        Public Property LaengeMax_m As Single
        Public Property ZugabeWert As Short
        Public Property ZugabeEinheit As String
        Public Property LaengeRund_m As Single
        Public Property DmMin_cm As Single
        Public Property DmMax_cm As Single
        Public Property DzMin_cm As Single
        Public Property DzMax_cm As Single
        Public Property FlagDmDzmRind As Boolean
        Public Property Entrindet As Boolean
        Public Property Mittenring As Boolean
        Public Property Vermessen As Boolean
        Public Property Abgelaengt As Boolean
        Public Property Gesetzt As Boolean
        Public Property Abgelegt As Boolean
        Public Property EinheitMengeID As Short
        Public Property Bemerkung As String
        Public Property IDHerkunft As Integer
        ''' <summary>
        ''' Inaktiv defaults to False, so a newly created record reads as not inactive until the
        ''' property is set.
        ''' </summary>
        Public Property Inaktiv As Boolean
    End Class

    ''' <summary>One row of table Vor5Holzpreise.</summary>
    Public Class VorgabeHolzpreise
        ''' <summary>
        ''' IDPreis is an Integer here and in VorgabeKlassenPreise and VorgabeZuAbschlag, which is
        ''' how those rows share a value with this price row.
        ''' </summary>
        Public Property IDPreis As Integer
        Public Property IDHerkunft As Integer
        Public Property BaumartID As Short
        Public Property IDHksSorte As Short
        Public Property IDGuete As Short
        ''' <summary>
        ''' Datum is a Date value type, and assigning Nothing stores its default value rather than a
        ''' null.
        ''' </summary>
        Public Property Datum As Date
        Public Property Sortiment As String
        Public Property Kaeufer As String
        Public Property Bemerkung As String
        Public Property EinheitMengeID As Short
        Public Property EinheitErloesID As Short
        Public Property FlagDPreis As Boolean
        Public Property Dpreis As Single
        Public Property Skonto_pz As Single
        Public Property Inaktiv As Boolean
    End Class

    ''' <summary>One row of table Vor5KLPreise.</summary>
    Public Class VorgabeKlassenPreise
        Public Property IDPreis As Integer
        Public Property HKSKlID As Short
        Public Property Preis As Single
    End Class

    ''' <summary>One row of table Vor5ZuAbschlag.</summary>
    Public Class VorgabeZuAbschlag
        Public Property IDPreis As Integer
        Public Property IDZuAb As Short
        Public Property Abschlag As Single
    End Class

    ''' <summary>One row of table Vor6Verfahren.</summary>
    Public Class VorgabeVerfahren
        ''' <summary>
        ''' IDHerkunft and IDVerfahren together open both VorgabeVerfahren and VorgabeTeilarbeit
        ''' with the same types, Integer and Short.
        ''' </summary>
        Public Property IDHerkunft As Integer
        Public Property IDVerfahren As Short
        Public Property VerfahrensName As String
        Public Property Datum As Date
        Public Property Bemerkung As String
    End Class

    ''' <summary>One row of table Vor6Teilarbeit.</summary>
    Public Class VorgabeTeilarbeit
        Public Property IDHerkunft As Integer
        Public Property IDVerfahren As Short
        ''' <summary>
        ''' IDTeilarbeit is a Short here and in M6Teilarbeit, so a default work step copies into a
        ''' harvest row without conversion.
        ''' </summary>
        Public Property IDTeilarbeit As Short
        Public Property BaID As Short
        Public Property TeilarbeitArtID As Short
        Public Property LohnformID As Short
        Public Property EinsatzID As Short
        Public Property Flaechenanteil_pz As Single
        Public Property BegrenzungsartID As Short
        Public Property Begrenzung As String
        Public Property LNK_pz As Single
        Public Property Rotte As Short
        Public Property UnternehmerZu_pz As Single
        Public Property MwSt_pz As Single
        Public Property FlagStckMwSt As Boolean
        Public Property ZeitStckMaschineID As Short
        Public Property ZeitStckBezugID As Short
        Public Property ZeitStckBezug_Wert As Single
        Public Property ZeitStckZuschlag_pz As Single
        Public Property ZeitTarifID As Short
        Public Property ZeitEinheitID As Short
        Public Property ZeitFASproMAS As Single
        Public Property ZeitAnzahl As Single
        Public Property ZeitLeistungMaschine As Single
        Public Property ZeitArbZeit As Single
        Public Property ZeitMSZeit As Single
        Public Property ZeitLohn_EURh As Single
        Public Property ZeitESTMSSatz_EURh As Single
        Public Property ZeitSonstKosten_EUR As Single
        Public Property StckTarifID As Short
        Public Property StckEinheitID As Short
        Public Property StckAnzahl As Single
        Public Property StckLohnKosten As Single
        Public Property StckSachkosten As Single
        Public Property StckDauer_h As Single
        Public Property ESTSockellohn_EURh As Single
        Public Property ESTSeilGarantieLohn_EURh As Single
        Public Property ESTSeilVerdienstGrenze_EURh As Single
        Public Property ESTSeilGfaktArbeiter_CtMin As Single
        Public Property ESTSeilGfaktMS_CtMin As Single
        Public Property ESTSeilZeitWerkzeug_EURh As Single
        Public Property ESTSeilZeitgrad_pz As Single
        Public Property ESTZuschlagA_pz As Single
        Public Property ESTZuschlagSth_pz As Single
        Public Property ESTVorliefEntfIL_m As Single
        Public Property ESTVorliefEntfIS_m As Single
        Public Property ESTStosslaengeIS_m As Single
        Public Property FlagESTEntrindetManuell As Boolean
        Public Property ESTEntrindAbKlasseID As Short
        Public Property ESTEntrindimSaft_pz As Short
        Public Property ESTEntrindausserSaft_pz As Short
        Public Property ESTEntrindnachtraeglich_pz As Short
        Public Property SeilTarifID As Short
        Public Property SeilRueckEntf As Short
        Public Property SeilKorrFakt As Single
        Public Property SeilZeitMietsatz_EURMAS As Single
        Public Property SeilZuschlagAodArb As Single
        ''' <summary>
        ''' SeilZuschlagBodMS closes the same property sequence that ends M6Teilarbeit, so the two
        ''' lists line up to the last member.
        ''' </summary>
        Public Property SeilZuschlagBodMS As Single
    End Class

End Class
