''' <summary>
''' Contract for time lookups that each return a Single from Short keys. Felling takes a table
''' number, a species id and a mid diameter. Pre-skidding takes a distance class alone or, for the
''' IS variant, also a species group, a length and a mid diameter. Setting, laying down and bundling
''' take a species group, and setting also takes a stack length class. Felling and both Xholz
''' operations come as pairs, one method for worker time and one for MS time, with identical
''' arguments, so one set of keys serves both.
''' </summary>
Public Interface IfvaEST
    Function GetArbeiterZeit_Faellen(ByVal TabellenNr As Short, _
                                     ByVal IDBaumartEST As Short, _
                                     ByVal MittenDu As Short) As Single

    Function GetMSZeit_Faellen(ByVal TabellenNr As Short, _
                               ByVal IDBaumartEST As Short, _
                               ByVal MittenDu As Short) As Single

    Function GetArbeiterZeit_VorliefernIL(ByVal EntfernungsStufe As Short) As Single

    Function GetArbeiterZeit_VorliefernIS(ByVal IDBaumartGruppe As Short, _
                                          ByVal Laenge_m As Short, _
                                          ByVal MittenDu As Short, _
                                          ByVal EntfernungsStufe As Short) As Single

    Function GetArbeiterZeit_ISSetzen(ByVal IDBaumartGruppe As Short, _
                                      ByVal StosslaengenStufe As Short) As Single

    Function GetArbeiterZeit_ISAblegen(ByVal IDBaumartGruppe As Short) As Single

    Function GetArbeiterZeit_ISBuendeln(ByVal IDBaumartGruppe As Short) As Single

    Function GetArbeiterZeit_XholzkurzTrennen(ByVal IDBaumartGruppe As Short, _
                                              ByVal MittenDuStufe As Short, _
                                              ByVal Laenge As Short) As Single

    Function GetMSZeit_XholzkurzTrennen(ByVal IDBaumartGruppe As Short, _
                                        ByVal MittenDuStufe As Short, _
                                        ByVal Laenge As Short) As Single

    Function GetArbeiterZeit_XholzlangFaellen(ByVal IDBaumartGruppe As Short, _
                                              ByVal BhdStufe As Short) As Single

    Function GetMSZeit_XholzlangFaellen(ByVal IDBaumartGruppe As Short, _
                                        ByVal BhdStufe As Short) As Single

End Interface
