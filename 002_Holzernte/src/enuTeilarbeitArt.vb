''' <summary>
''' Numeric codes for kinds of sub-work, from time-study methods through felling, skidding and
''' energy wood to administrative tasks. Every member has an explicit value, so the stored numbers
''' do not depend on member order.
''' </summary>
Public Enum enuTeilarbeitArt

    ''' <summary>
    ''' Values are spaced mostly in steps of ten, which leaves room between codes; 5, 35 and 95 sit
    ''' inside those gaps.
    ''' </summary>
    EST = 1
    PST = 2
    ZeitlohnNachEST = 5
    MotormanuellFällenZufällen = 10
    MotormanuellFällenAufarbeiten = 20
    KombinierteSeillinienverfahren = 30
    KombiniertFällenVorrücken = 35
    HarvesterFällenAufarbeiten = 40
    ProzessorHarvesterAufarbeiten = 50
    Vorrücken = 60
    Rücken = 70
    MaschinellEntrinden = 80
    GesamteHolzerntearbeiten = 90
    Vermessen = 95
    Hiebsnebenarbeiten = 100
    EHolzManuFällenAufarbeiten = 110
    EHolzMaschFällenAufarbeiten = 120
    EnergieholzVorrücken = 130
    EnergieholzRücken = 140
    EnergieholzHacken = 150
    EnergieholzBereitstellung = 160
    EnergieholzTransport = 170
    GrenzenSuchen = 200
    GrenzenDauerhaftMarkieren = 210
    Beratung = 220
    Holzauszeichnen = 230
    Datenerfassung = 240
    OrganisationHolzernte = 250
    Holzaufnahme = 260
    HolzverkaufUndTransport = 270
    SortierungVonWertholz = 280
    AbwicklungVonGemeinschaftverkäufen = 290


    'für das Oberlistbild, die Auflistungstexte müssen aus der Datenbank geholt werden und stehen in tblGebietseinheiten.ModulBessereWaldW_T_Text
    'derzeit unverändert übernommen
    Sonstiges = 300

End Enum
