' Makes the hosted WebBrowser render in the mode of the installed Internet Explorer by writing a
' per-executable DWORD under the FEATURE_BROWSER_EMULATION key in HKEY_LOCAL_MACHINE. When the key
' can't be opened for writing, it writes a .reg file and opens it through the shell so the user
' can merge it. IsValidAFM checks a nine-digit string against its trailing check digit. The four
' classes override DevExpress GetLocalizedString so selected menu, ribbon, document and dock
' captions come back in Greek and every other id falls through to the base localizer.
Imports Microsoft.Win32
Imports DevExpress.XtraBars

Module mdlHelper

    ''' <summary>
    ''' Set to True only when the browser major version is below 8, and never reset to False here.
    ''' </summary>
    Public IEVersionIsOld As Boolean

    ''' <summary>
    ''' Returns True when the emulation value is already present or was written directly, and also
    ''' on XP. It returns False for old browsers, after the .reg route, or when a write fails.
    ''' </summary>
    Public Function CreateBrowserKey(ByVal browser As WebBrowser) As Boolean
        If IsXPOS() Then 'XP has no ie11 version
            Return True
        End If

        ' The hive's name prefixes the full path, because Registry.GetValue needs a path that
        ' starts with the hive.
        Dim S = Registry.LocalMachine.ToString
        Dim Brspath = "Microsoft\Internet Explorer\Main\FeatureControl\FEATURE_BROWSER_EMULATION"
        Dim FKey As String = Nothing
        ' The value name is the running executable's file name, so the setting applies to this
        ' process name only.
        Dim FKeyName As String = System.Diagnostics.Process.GetCurrentProcess().ProcessName & ".exe"
        Dim FKeyPath As String = Nothing
        Dim ErrVal As Int32
        Dim RV = 11000
        ' On 64-bit Windows the path goes through Wow6432Node, the 32-bit registry view.
        If Environment.Is64BitOperatingSystem Then
            FKey = ("SOFTWARE\Wow6432Node\" & Brspath)
        Else
            FKey = ("SOFTWARE\" & Brspath)
        End If
        FKeyPath = S & "\" & FKey

        ' Maps the major version to an emulation value, e.g. 9 gives 9000. A major above 11
        ' matches no case and keeps the 11000 set earlier.
        Select Case browser.Version.Major
            Case Is < 8
                IEVersionIsOld = True
                Return False
            Case 8
                RV = 8000
            Case 9
                RV = 9000
            Case 10
                RV = 10000
            Case 11
                RV = 11000
        End Select

        ' The default 0 makes a missing value compare as "0", and a missing key gives Nothing, so
        ' either is written.
        Dim Result As String = CStr(Registry.GetValue(FKeyPath, FKeyName, 0))

        ' String comparison: a stored DWORD 11000 reads back as "11000" and matches RV.ToString.
        If Result <> RV.ToString Then
            ' From here on, runtime errors don't throw; they are recorded in Err and execution
            ' continues, so the ErrVal checks take the place of exception handling.
            On Error Resume Next
            Dim RegK As RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(FKey, True)
            ErrVal = Err.Number
            ' A nonzero error here means opening the key for writing failed.
            If ErrVal <> 0 Then 'user has no rights - create reg file and run it to create the key
                Dim RegFile As String = WriteRegFile("[" & FKeyPath & "]", FKeyName, RV)
                If RegFile <> Nothing Then
                    MsgBox("Για να αποθηκευτεί η ρύθμιση συμβατότητας του περιηγητή απαιτείται ενέργεια από το χρήστη." _
                           & vbLf & vbLf & "Στο Παράθυρο διαλόγου του Επεξεργαστή Μητρώου που θα ακολουθήσει :" & vbLf & vbLf _
                           & "•  Πατήστε ""Ναι"" για να αποθηκεύσετε τη ρύθμιση." & vbLf _
                           & "•  Πατήστε ""Όχι"" για να ακυρώσετε την ενέργεια.", MsgBoxStyle.Information, "Aπαιτείται ενέργεια από το χρήστη...")
                    Dim RegFileExec As Process
                    ' Starting a .reg path runs its shell association, which shows the merge
                    ' prompt. WaitForExit blocks until that process ends, so the re-read below
                    ' sees the user's choice.
                    RegFileExec = Process.Start(RegFile)
                    RegFileExec.WaitForExit()
                    RegFileExec.Dispose()
                    Result = CStr(Registry.GetValue(FKeyPath, FKeyName, 0))
                    If Result = RV.ToString Then
                        MsgBox("Οι ρυθμίσεις συμβατότητας αποθηκεύτηκαν με επιτυχία. Επανεκκινήστε την εφαρμογή σας.", MsgBoxStyle.Information)
                    End If
                End If
                ' Returns False even when the merge succeeded, because the user is told to restart
                ' the application.
                Return False
            End If

            RegK.SetValue(FKeyName, RV, Microsoft.Win32.RegistryValueKind.DWord)
            RegK.Close()
            ' Err.Number was 0 after the open succeeded, so any failure in SetValue or Close shows
            ' up here.
            ErrVal = Err.Number
            If ErrVal = 0 Then
                MsgBox("Οι ρυθμίσεις συμβατότητας αποθηκεύτηκαν με επιτυχία. Επανεκκινήστε την εφαρμογή σας.", MsgBoxStyle.Information)
                Return True
            Else
                Return False
            End If

        Else
            ' The value already matches. The result is True whenever Err.Number is 0.
            MsgBox("Οι ρυθμίσεις συμβατότητας έχουν ήδη επιλεγεί.", MsgBoxStyle.Information)
            ErrVal = Err.Number
            Return (ErrVal = 0)
        End If

    End Function

    ''' <summary>
    ''' XP reports itself as Win32NT version 5.1. Plain And evaluates all three conditions.
    ''' </summary>
    Public Function IsXPOS() As Boolean
        If _
            Environment.OSVersion.Platform = PlatformID.Win32NT And Environment.OSVersion.Version.Major = 5 _
            And Environment.OSVersion.Version.Minor = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Writes a fixed file name in TEMP, overwriting any earlier copy. Any I/O exception makes it
    ''' return Nothing, which the caller treats as no file.
    ''' </summary>
    Private Function WriteRegFile(ByVal strScope As String, ByVal appname As String, ByVal dwValue As Int32) As String
        Dim f As String = Environ("TEMP") & "\test.reg"
        Try
            Dim fsw As System.IO.StreamWriter = System.IO.File.CreateText(f)
            fsw.WriteLine("Windows Registry Editor Version 5.00")
            fsw.WriteLine(strScope)
            ' Hex gives four digits for every value the caller passes, so padding with "0000"
            ' yields eight, e.g. 11000 gives dword:00002af8.
            fsw.WriteLine("""" & appname & """=dword:0000" & Hex(dwValue).ToLower)
            fsw.Close()
            Return f
        Catch ex As Exception
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' Spaces are stripped first. An empty, over-long or non-digit string returns False. A string
    ''' of one to eight digits skips the check and reaches the end without a Return, so it yields
    ''' False.
    ''' </summary>
    Public Function IsValidAFM(ByVal afm As String) As Boolean
        afm = Replace(afm, " ", "")
        If Len(Trim(afm)) > 9 Then Return False
        ' IsNumeric also accepts forms such as signs or exponents, which the Like pattern then
        ' rejects as containing a non-digit.
        If IsNumeric(afm) = False OrElse afm Like "*[!0-9]*" Then Return False

        If Len(afm) = 9 Then

            ' d8 is the leftmost digit and is weighted 2^8, down to d1 weighted 2. d0 is the check
            ' digit.
            Dim d8 As Integer = CInt(Mid(afm, 1, 1))
            Dim d7 As Integer = CInt(Mid(afm, 2, 1))
            Dim d6 As Integer = CInt(Mid(afm, 3, 1))
            Dim d5 As Integer = CInt(Mid(afm, 4, 1))
            Dim d4 As Integer = CInt(Mid(afm, 5, 1))
            Dim d3 As Integer = CInt(Mid(afm, 6, 1))
            Dim d2 As Integer = CInt(Mid(afm, 7, 1))
            Dim d1 As Integer = CInt(Mid(afm, 8, 1))
            Dim d0 As Integer = CInt(Mid(afm, 9, 1))

            ' Example: for 123456783 the sum is 256+256+192+128+80+48+28+16 = 1004, and 1004 Mod
            ' 11 = 3, which equals the last digit, so the result is True.
            Dim res As Integer

            ' compute modulo 11 of the weighted sum of the first eight digits:

            res = (d8 * 256 + d7 * 128 + d6 * 64 + d5 * 32 + d4 * 16 + d3 * 8 + d2 * 4 + d1 * 2) Mod 11

            ' take care of the special case of 10:

            If res = 10 Then
                res = 0
            End If

            ' return the result of the comparison between the last digit of the number and the computed modulo:

            If res <> d0 Then
                Return False
            Else
                Return True
            End If
        End If
    End Function
End Module

''' <summary>
''' Supplies Greek captions for the text editor context menu commands.
''' </summary>
Public Class GreekMenuLocalizer
    Inherits DevExpress.XtraEditors.Controls.Localizer

    Public Overrides Function GetLocalizedString(ByVal id As DevExpress.XtraEditors.Controls.StringId) As String

        Select Case id

            Case DevExpress.XtraEditors.Controls.StringId.TextEditMenuCopy

                Return "Αντιγραφή"

            Case DevExpress.XtraEditors.Controls.StringId.TextEditMenuCut

                Return "Αποκοπή"

            Case DevExpress.XtraEditors.Controls.StringId.TextEditMenuDelete

                Return "Διαγραφή"

            Case DevExpress.XtraEditors.Controls.StringId.TextEditMenuPaste

                Return "Επικόλληση"

            Case DevExpress.XtraEditors.Controls.StringId.TextEditMenuSelectAll

                Return "Επιλογή όλων"

            Case DevExpress.XtraEditors.Controls.StringId.TextEditMenuUndo

                Return "Αναίρεση"

            ' Ids not listed return the base class text. The same holds in the other localizers.
            Case Else

                Return MyBase.GetLocalizedString(id)

        End Select

    End Function

End Class

''' <summary>
''' Supplies Greek captions for ribbon placement and quick access toolbar commands.
''' </summary>
Public Class GreekBarLocalizer
    Inherits DevExpress.XtraBars.Localization.BarLocalizer


    Overrides Function GetLocalizedString(ByVal id As DevExpress.XtraBars.Localization.BarString) As String
        Select Case id
            Case Localization.BarString.ShowAboveRibbonCommand

                Return "Εμφάνιση πάνω από την κορδέλα"

            Case Localization.BarString.ShowBelowRibbonCommand

                Return "Εμφάνιση κάτω από την κορδέλα"

            Case Localization.BarString.MinimizeRibbonCommand

                Return "Ελαχιστοποίηση κορδέλας"

            Case Localization.BarString.AddToToolbarCommand

                Return "Προσθήκη στο προσαρμοσμένο μενού"

            Case Localization.BarString.RemoveFromToolbarCommand

                Return "Αφαίρεση από το μενού"

            Case Localization.BarString.CustomizeQuickAccessToolbarItem

                Return "Προσαρμογή γρήγορου μενού"

            Case Else

                Return MyBase.GetLocalizedString(id)

        End Select

    End Function
End Class

''' <summary>
''' Supplies Greek captions for the document manager's MDI window commands, document list and layout
''' items.
''' </summary>
Public Class GreekDocLocalizer
    Inherits DevExpress.XtraBars.Docking2010.DocumentManagerLocalizer

    Public Overrides Function GetLocalizedString(ByVal id As DevExpress.XtraBars.Docking2010.DocumentManagerStringId) As String

        Select Case id
            Case Docking2010.DocumentManagerStringId.MdiCloseAllButThis

                Return "Κλείσιμο όλων εκτός του επιλεγμένου"

            Case Docking2010.DocumentManagerStringId.MdiCloseAll

                Return "Κλείσιμο όλων"

            Case Docking2010.DocumentManagerStringId.MdiClose

                Return "Κλείσιμο"

            Case Docking2010.DocumentManagerStringId.MdiTileVertical

                Return "Κατακόρυφη διάταξη"

            Case Docking2010.DocumentManagerStringId.MdiTileHorizontal

                Return "Οριζόντια διάταξη"

            Case Docking2010.DocumentManagerStringId.DocumentCaption

                Return "Εγγραφο"

            Case Docking2010.DocumentManagerStringId.FileLocation

                Return "Διαδρομή"

            Case Docking2010.DocumentManagerStringId.UnFloatDocument

                Return "Ξεκαρφίτσωμα"

            Case Docking2010.DocumentManagerStringId.SelectNextDocument

                Return "Μετάβαση στο επόμενο έγγραφο"

            Case Docking2010.DocumentManagerStringId.SelectPreviousDocument

                Return "Μετάβαση στο προηγούμενο έγγραφο"

            Case Docking2010.DocumentManagerStringId.DocumentListFormCaption

                Return "Λίστα έγγράφων..."

            Case Docking2010.DocumentManagerStringId.TabbedLayoutItem

                Return "Εμφάνιση σε στοίβα"

            Case Docking2010.DocumentManagerStringId.TileLayoutItem

                Return "Εμφάνιση σε παράθεση"

            Case Else

                Return MyBase.GetLocalizedString(id)

        End Select
    End Function


End Class

''' <summary>
''' Builds on the ResX localizer, so ids that aren't overridden return its resource strings.
''' </summary>
Friend Class GreekDockManagerLocalizer
    Inherits DevExpress.XtraBars.Docking.DockManagerResXLocalizer

    Public Overrides Function GetLocalizedString(ByVal id As DevExpress.XtraBars.Docking.DockManagerStringId) As String

        Select Case id
            Case DevExpress.XtraBars.Docking.DockManagerStringId.AutoHideCaption

                Return "Αυτόματη απόκρυψη"

            Case DevExpress.XtraBars.Docking.DockManagerStringId.CloseCaption

                Return "Κλείσιμο"

            Case DevExpress.XtraBars.Docking.DockManagerStringId.DockAsTabbedDocumentCaption

                Return "Καρφίτσωμα"

            Case DevExpress.XtraBars.Docking.DockManagerStringId.DockAsTabbedDocumentFloatingCaption

                Return "Καρφίτσωμα ως καρτέλα"

            Case DevExpress.XtraBars.Docking.DockManagerStringId.FloatCaption

                Return "Ξεκαρφίτσωμα"

            Case DevExpress.XtraBars.Docking.DockManagerStringId.MaximizeCaption

                Return "Μεγιστοποίηση"

            Case DevExpress.XtraBars.Docking.DockManagerStringId.RestoreCaption

                Return "Επαναφορά κάτω"

            Case Else

                Return MyBase.GetLocalizedString(id)

        End Select
    End Function
End Class
