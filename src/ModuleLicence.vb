Option Explicit On
Imports System.Environment
Imports System.IO
Module ModuleLicence
    ''' <summary>
    ''' Shared licence state: Verification fills all three from the registry and Comparaison then
    ''' reads PrName and Serial. All three are String, because in VB.NET the As clause applies to
    ''' every name in the list, so NbrUse holds a number as text.
    ''' </summary>
    Public PrName, Serial, NbrUse As String
    ''' <summary>
    ''' If the name and serial are both empty, the trial path runs: it counts down the remaining
    ''' uses and shows Form1 with the licence form. Otherwise the serial is checked and then the
    ''' blacklist. If either check fails, the stored name and serial are wiped and End terminates
    ''' the process.
    ''' </summary>
    Public Function Verification() As Boolean
        Try
            ' GetValue returns the given default of Nothing when the key or value does not exist.
            PrName = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\AltaFen\" & Application.ProductName, "Name", Nothing)
            Serial = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\AltaFen\" & Application.ProductName, "Serial", Nothing)
            NbrUse = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\MS\" & ModuleInfosPrg.SoftKey, "Value", Nothing)
            My.Computer.Registry.CurrentUser.Close()
            ' In VB string comparison Nothing equals "", so a missing value counts as empty. The
            ' trial path is taken only when both values are empty; a stored name with no serial
            ' goes to Comparaison.
            If PrName = "" And Serial = "" Then
                ' First launch: the hidden counter starts at 1020, which gives 20 remaining uses
                ' once 1000 is subtracted below.
                If NbrUse Is Nothing Then
                    My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\MS\" & ModuleInfosPrg.SoftKey, "Value", 1020, Microsoft.Win32.RegistryValueKind.DWord)
                    NbrUse = 1020
                Else
                    ' Each later launch lowers the counter by one and clamps it to the range 1000
                    ' to 1020 before writing it back. For example, 1015 is stored as 1014 and
                    ' shows 14 uses. At 1000 the result 999 is clamped back to 1000, so the count
                    ' stays at zero.
                    NbrUse = Val(NbrUse) - 1
                    If Val(NbrUse) > 1020 Then NbrUse = 1000
                    If Val(NbrUse) < 1000 Then NbrUse = 1000
                    My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\MS\" & ModuleInfosPrg.SoftKey, "Value", Val(NbrUse), Microsoft.Win32.RegistryValueKind.DWord)
                End If
                My.Computer.Registry.CurrentUser.Close()
                ' Converts the stored counter into the number of remaining uses.
                NbrUse = NbrUse - 1000
                ' At zero only a warning is shown. Form1 and the licence form are still opened
                ' below.
                If Val(NbrUse) = 0 Then
                    MsgBox("End of the trial period. Please register.", MsgBoxStyle.Exclamation)
                Else
                    FormLicence.LabelUtilisations.Text = "Remaining number of uses: " & Val(NbrUse)
                End If
                Form1.WindowState = FormWindowState.Normal
                Form1.Show()
                ' Shows FormLicence with Form1 as its owner.
                FormLicence.Show(Form1)
            Else
                ' Registered path: the name must first produce the stored serial, and only then is
                ' the name looked up in the downloaded blacklist.
                If Comparaison() = True Then
                    If ListeNoire(PrName) = True Then
                        ' Registry key names are not case-sensitive, so "Altafen" here is the same
                        ' key that was read as "AltaFen".
                        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Altafen\" & Application.ProductName, "Name", "", Microsoft.Win32.RegistryValueKind.String)
                        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Altafen\" & Application.ProductName, "Serial", "", Microsoft.Win32.RegistryValueKind.String)
                        My.Computer.Registry.CurrentUser.Close()
                        MsgBox("This license has been blacklisted. You can no longer use it.", MsgBoxStyle.Critical)
                        End
                    Else
                        ' A valid, non-blacklisted licence hides the registration menu entry.
                        Form1.TSMenuItemEnregistrement.Visible = False
                    End If
                Else
                    My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Altafen\" & Application.ProductName, "Name", "", Microsoft.Win32.RegistryValueKind.String)
                    My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Altafen\" & Application.ProductName, "Serial", "", Microsoft.Win32.RegistryValueKind.String)
                    My.Computer.Registry.CurrentUser.Close()
                    MsgBox("The verification of the license failed. This license is incorrect or incomplete.", MsgBoxStyle.Critical)
                    End
                End If
            End If
        Catch ex As Exception
            ' Any exception during verification is shown to the user and then ends the
            ' application.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            End
        End Try
    End Function
    ''' <summary>
    ''' Adds up a weight for each character of PrName and compares the total with the numeric value
    ''' of Serial. Characters that are not in the table add nothing. For example, "Al" gives 100 for
    ''' 'A' plus 144 for 'l', which is 244, so it matches a serial of "244".
    ''' </summary>
    Public Function Comparaison() As Boolean
        Try
            Dim Val_Nom, i As Integer
            Dim Car As String
            For i = 0 To PrName.Length - 1
                ' Mid is 1-based, hence i + 1 for the 0-based loop index.
                Car = Mid(PrName, i + 1, 1)
                '**********************************************
                If Car = "a" Then Val_Nom += 1
                If Car = "b" Then Val_Nom += 2 * 2
                If Car = "c" Then Val_Nom += 3 * 3
                If Car = "d" Then Val_Nom += 4 * 4
                If Car = "e" Then Val_Nom += 5 * 5
                If Car = "f" Then Val_Nom += 6 * 6
                If Car = "g" Then Val_Nom += 7 * 7
                If Car = "h" Then Val_Nom += 8 * 8
                If Car = "i" Then Val_Nom += 9 * 9
                If Car = "j" Then Val_Nom += 10 * 10
                If Car = "k" Then Val_Nom += 11 * 11
                If Car = "l" Then Val_Nom += 12 * 12
                If Car = "m" Then Val_Nom += 13 * 13
                If Car = "n" Then Val_Nom += 14 * 14
                If Car = "o" Then Val_Nom += 15 * 15
                If Car = "p" Then Val_Nom += 16 * 16
                If Car = "q" Then Val_Nom += 17 * 17
                If Car = "r" Then Val_Nom += 18 * 18
                If Car = "s" Then Val_Nom += 19 * 19
                If Car = "t" Then Val_Nom += 20 * 20
                If Car = "u" Then Val_Nom += 21 * 21
                If Car = "v" Then Val_Nom += 22 * 22
                If Car = "w" Then Val_Nom += 23 * 23
                If Car = "x" Then Val_Nom += 24 * 24
                If Car = "y" Then Val_Nom += 25 * 25
                If Car = "z" Then Val_Nom += 26 * 26

                If Car = "-" Then Val_Nom += 27
                If Car = " " Then Val_Nom += 28

                If Car = "A" Then Val_Nom += 10 * 10
                If Car = "B" Then Val_Nom += 20 * 20
                If Car = "C" Then Val_Nom += 30 * 30
                If Car = "D" Then Val_Nom += 40 * 40
                If Car = "E" Then Val_Nom += 50 * 50
                If Car = "F" Then Val_Nom += 60 * 60
                If Car = "G" Then Val_Nom += 70 * 70
                If Car = "H" Then Val_Nom += 80 * 80
                If Car = "I" Then Val_Nom += 90 * 90
                If Car = "J" Then Val_Nom += 100 * 100
                If Car = "K" Then Val_Nom += 110 * 110
                If Car = "L" Then Val_Nom += 120 * 120
                If Car = "M" Then Val_Nom += 130 * 130
                If Car = "N" Then Val_Nom += 140 * 140
                If Car = "O" Then Val_Nom += 150 * 150
                If Car = "P" Then Val_Nom += 160 * 160
                If Car = "Q" Then Val_Nom += 170 * 170
                If Car = "R" Then Val_Nom += 180 * 180
                If Car = "S" Then Val_Nom += 190 * 190
                If Car = "T" Then Val_Nom += 200 * 200
                If Car = "U" Then Val_Nom += 210 * 110
                If Car = "V" Then Val_Nom += 220 * 120
                If Car = "W" Then Val_Nom += 230 * 230
                If Car = "X" Then Val_Nom += 240 * 240
                If Car = "Y" Then Val_Nom += 250 * 250
                If Car = "Z" Then Val_Nom += 260 * 260

                If Car = "0" Then Val_Nom += 1
                If Car = "1" Then Val_Nom += 2
                If Car = "2" Then Val_Nom += 3
                If Car = "3" Then Val_Nom += 4
                If Car = "4" Then Val_Nom += 5
                If Car = "5" Then Val_Nom += 6
                If Car = "6" Then Val_Nom += 7
                If Car = "7" Then Val_Nom += 8
                If Car = "8" Then Val_Nom += 9
                If Car = "9" Then Val_Nom += 10

            Next
            ' Val reads only the leading numeric part of Serial and gives 0 for text that does not
            ' start with a number.
            If Val_Nom = Val(Serial) Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ' An exception counts as a failed comparison, which sends Verification to the
            ' wipe-and-exit branch.
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Downloads the list from SiteWeb into a temporary file and returns True when any line equals
    ''' Nom exactly. Because of On Error Resume Next, a failed download or read leaves no lines to
    ''' compare, so the result stays False.
    ''' </summary>
    Public Function ListeNoire(ByVal Nom As String) As Boolean
        On Error Resume Next
        Dim Fichier As String = SiteWeb & "/liste_noire/liste.txt"
        Dim FichierTemp As String = Application.StartupPath & "\" & "Temp.tmp"
        Dim i As Integer
        Dim ligne As String
        Dim Donnees As New List(Of String)
        ' DownloadFile without the overwrite flag throws when the target exists, so a leftover
        ' temp file is removed first.
        If File.Exists(FichierTemp) Then My.Computer.FileSystem.DeleteFile(FichierTemp)
        My.Computer.Network.DownloadFile(Fichier, FichierTemp)
        Dim sr As StreamReader = New StreamReader(FichierTemp, System.Text.Encoding.Default)
        Do
            ligne = sr.ReadLine()

            If ligne IsNot Nothing Then

                Donnees.Add(ligne)
            End If

        Loop Until ligne Is Nothing
        sr.Dispose()
        ListeNoire = False
        For i = 0 To Donnees.Count - 1
            ' Whole-line, exact comparison, so surrounding spaces on a line stop it from matching.
            If Donnees(i) = Nom Then
                ListeNoire = True
                Exit For
            End If
        Next
        My.Computer.FileSystem.DeleteFile(FichierTemp)
    End Function
End Module
