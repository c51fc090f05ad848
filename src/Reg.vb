Imports Microsoft.Win32

''' <summary>
''' Settings of the program in the registry: each section is a subkey of AppSubKey under
''' HKEY_CURRENT_USER, each setting a value in it. The registration data of the welcome dialog
''' lies beside it under AppKeyRegName (Obvaza...).
''' </summary>
Module Reg
    ''' <summary>Full key of the last section read or written.</summary>
    Public Key As String
    ''' <summary>True when the last Vorgabe had to write its default (the value was new).</summary>
    Public Neu As Boolean
    ''' <summary>True when the last Lesen found no value.</summary>
    Public Fehler As Boolean

    Private ReadOnly ObvazaSubKey As String = AppKeyRegName.Substring(AppKeyLOCAL.Length)

    ''' <summary>Value of Name in section Abschnitt; Nothing when there is none (reads as 0, False or "").</summary>
    Public Function Lesen(Abschnitt As String, Name As String) As Object
        Return WertLesen(AppSubKey & Abschnitt, Name)
    End Function

    Public Sub Schreiben(Abschnitt As String, Name As String, Wert As Object)
        WertSchreiben(AppSubKey & Abschnitt, Name, Wert)
    End Sub

    ''' <summary>Writes Wert only when the section has no value Name yet.</summary>
    Public Sub Vorgabe(Abschnitt As String, Name As String, Wert As Object)
        Neu = WertLesen(AppSubKey & Abschnitt, Name) Is Nothing
        If Neu Then WertSchreiben(AppSubKey & Abschnitt, Name, Wert)
    End Sub

    Public Function ObvazaLesen(Abschnitt As String, Name As String) As Object
        Return WertLesen(ObvazaSubKey & Abschnitt, Name)
    End Function

    Public Sub ObvazaSchreiben(Abschnitt As String, Name As String, Wert As Object)
        WertSchreiben(ObvazaSubKey & Abschnitt, Name, Wert)
    End Sub

    ''' <summary>
    ''' Deletes all registration data: the contact data under AppKeyRegName and the entered code,
    ''' name and licence key.
    ''' </summary>
    Public Sub RegLösAll()
        Registry.CurrentUser.DeleteSubKeyTree(ObvazaSubKey.TrimEnd("\"c), False)
        Using k As RegistryKey = Registry.CurrentUser.OpenSubKey(AppSubKey & "Einstellungen", True)
            If k IsNot Nothing Then
                For Each n As String In {"AkCode", "AkName", "LICKEY"}
                    k.DeleteValue(n, False)
                Next
            End If
        End Using
    End Sub

    ''' <summary>Value of the current BricsCAD profile (section e.g. "Config").</summary>
    Public Function BcadProfilesLesen(Abschnitt As String, Name As String) As Object
        Dim Profil = WertLesen(AppKeyBcadName & "x64\Profiles", "")
        If Profil Is Nothing Then Profil = WertLesen(AppKeyBcadName & "\Profiles", "")
        If Profil Is Nothing Then Return Nothing
        Dim Wert = WertLesen(AppKeyBcadName & "x64\Profiles\" & Profil & "\" & Abschnitt, Name)
        If Wert Is Nothing Then Wert = WertLesen(AppKeyBcadName & "\Profiles\" & Profil & "\" & Abschnitt, Name)
        Return Wert
    End Function

    Private Function WertLesen(Pfad As String, Name As String) As Object
        Key = Pfad
        Using k As RegistryKey = Registry.CurrentUser.OpenSubKey(Pfad.TrimEnd("\"c))
            Dim Wert As Object = If(k Is Nothing, Nothing, k.GetValue(WertName(k, Name)))
            Fehler = Wert Is Nothing
            Return Wert
        End Using
    End Function

    Private Sub WertSchreiben(Pfad As String, Name As String, Wert As Object)
        Key = Pfad
        Using k As RegistryKey = Registry.CurrentUser.CreateSubKey(Pfad.TrimEnd("\"c))
            Name = WertName(k, Name)
            ' Whole numbers stay numbers; everything else (True/False, decimals, text) is kept as text.
            Select Case True
                Case Wert Is Nothing : k.SetValue(Name, "")
                Case TypeOf Wert Is Short, TypeOf Wert Is Integer, TypeOf Wert Is Byte : k.SetValue(Name, CInt(Wert), RegistryValueKind.DWord)
                Case Else : k.SetValue(Name, CStr(Wert))
            End Select
        End Using
    End Sub

    ''' <summary>
    ''' Name of the value as stored: the Windows registry finds "Lg" when "LG" was written (names
    ''' ignore case), Mono's registry does not, so an existing value of another case is used.
    ''' </summary>
    Private Function WertName(k As RegistryKey, Name As String) As String
        If k Is Nothing Then Return Name
        For Each n As String In k.GetValueNames()
            If String.Equals(n, Name, StringComparison.OrdinalIgnoreCase) Then Return n
        Next
        Return Name
    End Function
End Module
