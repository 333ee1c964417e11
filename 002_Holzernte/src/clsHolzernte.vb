''' <summary>
''' clsHolzernte declares no members. clsSortenTafel is a settable record of Short, Integer, Single,
''' Boolean, String and Decimal values: ids, diameter limits and step, a branch-free stem length
''' with its unit, a percentage, two flags and a measuring height. Each property reads and writes
''' one private field with no checks and no effect on other properties, so callers may set them in
''' any order. BhdMittlMax_cm is the exception, because it converts on each access. Only the
''' constructor supplies defaults.
''' </summary>
Public Class clsHolzernte

End Class

''' <summary>
''' Nothing here links one property to another; for example, BhdMittlMin_cm may be set above
''' BhdMittlMax_cm and both stay as given.
''' </summary>
Public Class clsSortenTafel

    Private intIDSortentafel As Integer
    Private intIDSerie As Integer
    Private shtBaumart As Short
    Private shtIDForm As Short
    Private shtDefM2ESTHoehenstufe As Short
    Private shtIDVerteilungsbreite As Short
    Private shtIDEinheitAushieb As Short
    Private intAushiebsmenge As Integer
    Private intModellhiebID As Integer
    Private intBhdMittlMin As Integer
    ''' <summary>
    ''' Stored as text; BhdMittlMax_cm converts on every access, so 45 is kept as "45" and read back
    ''' as 45.
    ''' </summary>
    Private intBhdMittlMax As String
    Private intDurchmesserStufe_cm As Integer
    Private sngAstfreiSchaftlaenge As Single
    Private shtEinheitAstfreieSchaftlaenge As Short
    Private intKronennutzungsGrad_Prozent As Integer
    Private strBeschreibung As String
    Private blnHoehenstufenZuschlagAnpassen As Boolean
    Private blnKrone As Boolean
    Private intHerkunftID As Integer
    Private shtSchaetzartID As Short
    Private shtHoehenArtID As Short
    ''' <summary>
    ''' Decimal unlike the other measures, so the default 1.3 is held exactly rather than as the
    ''' nearest binary fraction.
    ''' </summary>
    Private sngMessHoehe_m As Decimal

    Public Property IDSortentafel() As Integer
        Get
            Return intIDSortentafel
        End Get
        Set(ByVal value As Integer)
            intIDSortentafel = value
        End Set
    End Property

    Public Property IDSerie() As Integer
        Get
            Return intIDSerie
        End Get
        Set(ByVal value As Integer)
            intIDSerie = value
        End Set
    End Property

    Public Property Baumart() As Short
        Get
            Return shtBaumart
        End Get
        Set(ByVal value As Short)
            shtBaumart = value
        End Set
    End Property

    ''' <summary>
    ''' Backed by shtIDForm; because the property name and the field name differ, uses must be
    ''' traced through the field.
    ''' </summary>
    Public Property FormigkeitID() As Short
        Get
            Return shtIDForm
        End Get
        Set(ByVal value As Short)
            shtIDForm = value
        End Set
    End Property

    ''' <summary>
    ''' Backed by shtDefM2ESTHoehenstufe, not by a field named after the property.
    ''' </summary>
    Public Property IDHoehenStufe() As Short
        Get
            Return shtDefM2ESTHoehenstufe
        End Get
        Set(ByVal value As Short)
            shtDefM2ESTHoehenstufe = value
        End Set
    End Property

    Public Property IDVerteilungsBreite() As Short
        Get
            Return shtIDVerteilungsbreite
        End Get
        Set(ByVal value As Short)
            shtIDVerteilungsbreite = value
        End Set
    End Property

    Public Property IDEinheitAushieb() As Short
        Get
            Return shtIDEinheitAushieb
        End Get
        Set(ByVal value As Short)
            shtIDEinheitAushieb = value
        End Set
    End Property

    Public Property Aushiebsmenge() As Integer
        Get
            Return intAushiebsmenge
        End Get
        Set(ByVal value As Integer)
            intAushiebsmenge = value
        End Set
    End Property

    Public Property ModellhiebID() As Integer
        Get
            Return intModellhiebID
        End Get
        Set(ByVal value As Integer)
            intModellhiebID = value
        End Set
    End Property

    Public Property BhdMittlMin_cm() As Integer
        Get
            Return intBhdMittlMin
        End Get
        Set(ByVal value As Integer)
            intBhdMittlMin = value
        End Set
    End Property

    ''' <summary>
    ''' Defaults are set through the properties, so a new instance starts with these five values,
    ''' while every other field keeps 0, False or Nothing until a caller sets it.
    ''' </summary>
    Public Sub New()
        Aushiebsmenge = 1000
        IDEinheitAushieb = 4
        SchaetzartID = 2
        HoehenArtID = 2
        ' The D suffix makes the literal a Decimal, matching the type of MessHoehe_m without
        ' conversion.
        MessHoehe_m = 1.3D
    End Sub

    Public Property BhdMittlMax_cm() As Integer
        Get
            ' The getter converts the stored text back to Integer; once the property has been set,
            ' the text always comes from an Integer written by the setter.
            Return intBhdMittlMax
        End Get
        Set(ByVal value As Integer)
            intBhdMittlMax = CType(value, String)
        End Set
    End Property

    Public Property DurchmesserStufe_cm() As Integer
        Get
            Return intDurchmesserStufe_cm
        End Get
        Set(ByVal value As Integer)
            intDurchmesserStufe_cm = value
        End Set
    End Property

    ''' <summary>
    ''' The value is stored as given, with no conversion by EinheitAstfreieSchaftlaenge, so the two
    ''' must be read together.
    ''' </summary>
    Public Property AstfreieSchaftlaenge() As Single
        Get
            Return sngAstfreiSchaftlaenge
        End Get
        Set(ByVal value As Single)
            sngAstfreiSchaftlaenge = value
        End Set
    End Property

    Public Property EinheitAstfreieSchaftlaenge() As Short
        Get
            Return shtEinheitAstfreieSchaftlaenge
        End Get
        Set(ByVal value As Short)
            shtEinheitAstfreieSchaftlaenge = value
        End Set
    End Property

    ''' <summary>
    ''' No range check is made, so values outside 0 to 100 are kept as given.
    ''' </summary>
    Public Property KronennutzungsGrad_Prozent() As Integer
        Get
            Return intKronennutzungsGrad_Prozent
        End Get
        Set(ByVal value As Integer)
            intKronennutzungsGrad_Prozent = value
        End Set
    End Property

    Public Property Beschreibung() As String
        Get
            Return strBeschreibung
        End Get
        Set(ByVal value As String)
            strBeschreibung = value
        End Set
    End Property

    ''' <summary>
    ''' Only stored; nothing in this class reads the flag.
    ''' </summary>
    Public Property FlagHoehenstufenZuschlagAnpassen() As Boolean
        Get
            Return blnHoehenstufenZuschlagAnpassen
        End Get
        Set(ByVal value As Boolean)
            blnHoehenstufenZuschlagAnpassen = value
        End Set
    End Property

    Public Property Krone() As Boolean
        Get
            Return blnKrone
        End Get
        Set(ByVal value As Boolean)
            blnKrone = value
        End Set
    End Property

    Public Property HerkunftID() As Integer
        Get
            Return intHerkunftID
        End Get
        Set(ByVal value As Integer)
            intHerkunftID = value
        End Set
    End Property

    Public Property SchaetzartID() As Short
        Get
            Return shtSchaetzartID
        End Get
        Set(ByVal value As Short)
            shtSchaetzartID = value
        End Set
    End Property

    Public Property HoehenArtID() As Short
        Get
            Return shtHoehenArtID
        End Get
        Set(ByVal value As Short)
            shtHoehenArtID = value
        End Set
    End Property

    Public Property MessHoehe_m() As Decimal
        Get
            Return sngMessHoehe_m
        End Get
        Set(ByVal value As Decimal)
            sngMessHoehe_m = value
        End Set
    End Property
End Class
