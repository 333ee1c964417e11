' Value type grouping Bhd, Hoehe, SL and Anzahl; copies never share state.
Imports libHESchaft

Public Structure BHDVerteilung

    Dim Bhd As Single
    Dim Hoehe As Single
    Dim SL As Single
    Dim Anzahl As Integer


End Structure
