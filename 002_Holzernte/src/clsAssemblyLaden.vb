' Loads an assembly from a file path by reflection and creates one instance of a class in it,
' picked either as the first class implementing a named interface or by exact full type name. Both
' functions load, enumerate the types, instantiate with no constructor arguments, then report any
' exception or empty result in a message box inside Finally. On any failure they return Nothing,
' so callers must test the result.
Option Strict On
Option Explicit On
Public Class clsAssemblyLaden

    'Assembly laden
    'Ablauf:
    '1. Assembly laden
    '2. Assembly in Typen zerlegen
    '3. Unter den Types den Interface-Typ suchen
    '4. Erste Klasse fuer den Interface benutzen

    Function AssemblyCreateInstance(ByVal ZielAssembly As String, ByVal Interfacename As String) As Object

        Dim t As Type
        Dim Typen() As System.Type
        Dim o As Object = Nothing
        ' Assigning Nothing to a Boolean yields False, so no match is assumed until a class proves
        ' one.
        Dim InterfaceRet As Boolean = Nothing
        Dim Params() As Object = Nothing
        Dim sMeldung As String = ""

        Try
            'Assembly laden
            Dim a As System.Reflection.Assembly = System.Reflection.Assembly.LoadFrom(ZielAssembly)
            Typen = a.GetTypes

            'interface suchen
            For Each t In Typen
                If t.IsClass Then
                    Try
                        ' GetInterface returns Nothing for a class lacking the interface, so
                        ' IsInterface throws and the catch turns that into False.
                        InterfaceRet = t.GetInterface(Interfacename).IsInterface
                    Catch ex As Exception
                        InterfaceRet = False
                    End Try
                    ' The first matching class in GetTypes order wins; later implementers are
                    ' never tried.
                    If InterfaceRet = True Then
                        a.FullName.ToString()
                        ' With Params Nothing the parameterless constructor is used; True makes
                        ' the type-name lookup case-insensitive.
                        o = a.CreateInstance(t.FullName.ToString, _
                            True, Reflection.BindingFlags.Default, Nothing, Params, Nothing, Nothing)
                        Exit For
                    End If
                End If
            Next
        Catch ex1 As System.IO.FileNotFoundException
            sMeldung = " Datei " & ZielAssembly & " nicht gefunden. "
        Catch Ex As Exception
            sMeldung = Ex.Message
        Finally
            ' An exception message takes priority; only without one is an empty result explained
            ' separately.
            If Trim(sMeldung) <> "" Then
                MsgBox(sMeldung)
            ElseIf o Is Nothing Then
                ' InterfaceRet is True here only when a class matched but CreateInstance still
                ' returned Nothing.
                If InterfaceRet = False Then
                    sMeldung = "Komponente konnte nicht geladen werden. " & _
                    "Interface " & Interfacename & " wird nicht versorgt."
                Else
                    sMeldung = "Komponente " & ZielAssembly & " konnte nicht geladen werden." & sMeldung
                End If
                MsgBox(sMeldung)
            End If
        End Try

        AssemblyCreateInstance = o

    End Function

    Function AssemblyCreateFormInstance(ByVal ZielAssembly As String, ByVal FormTypeName As String) As Object

        Dim t As Type
        Dim Typen() As System.Type
        Dim o As Object = Nothing
        Dim Params() As Object = Nothing

        Dim sMeldung As String = ""

        Try
            'Assembly laden
            Dim a As System.Reflection.Assembly = System.Reflection.Assembly.LoadFrom(ZielAssembly)
            Typen = a.GetTypes

            'Form ermitteln
            For Each t In Typen
                If t.IsClass Then
                    ' The comparison uses FullName, so the caller must pass the
                    ' namespace-qualified name, e.g. "Ns.FormX" rather than "FormX".
                    If t.FullName = FormTypeName Then
                        a.FullName.ToString()
                        o = a.CreateInstance(t.FullName.ToString, _
                            True, Reflection.BindingFlags.Default, Nothing, Params, Nothing, Nothing)
                        Exit For
                    End If
                End If
            Next
        Catch ex1 As System.IO.FileNotFoundException
            sMeldung = " Datei " & ZielAssembly & " nicht gefunden. "
        Catch Ex As Exception
            sMeldung = Ex.Message
        Finally
            If Trim(sMeldung) <> "" Then
                MsgBox(sMeldung)
            ElseIf o Is Nothing Then
                sMeldung = "Komponente " & ZielAssembly & " konnte nicht geladen werden." & sMeldung
                MsgBox(sMeldung)
            End If
        End Try

        AssemblyCreateFormInstance = o

    End Function


End Class
