Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks a fixed list of registry values and service start modes against the values
    ''' expected for the 'Windows Default' setting. Registry settings add to ErroriRegistro and
    ''' services add to errori. Neither counter is reset here, so a second scan adds to the
    ''' totals of the first.
    ''' </summary>
    Private Sub ScanDefault()
        ' On Error Resume Next covers the whole method. A statement that throws is skipped and
        ' the scan goes on. For example, GetValue throws a SecurityException when a key cannot
        ' be opened for reading. The freshly declared variable then stays Nothing, fails its
        ' comparison and is counted as a deviation, so the run does not stop.
        On Error Resume Next
        ' Assigning rather than appending throws away the log of any earlier scan. Every later
        ' line appends to this text.
        RegistryErrors.TextBoxInformation.Text = "Log of the scan, setting: 'Windows Default'"
        ' Every entry starts with two vbNewLine, which leaves a blank line between entries in
        ' the log.
        RegistryErrors.TextBoxInformation.Text = RegistryErrors.TextBoxInformation.Text & vbNewLine & vbNewLine & "Registry errors:"
        'Prefetcher
        Dim Prefetcher As Object

        ' GetValue returns Nothing when the key is missing. It returns the third argument,
        ' also Nothing, when only the value name is missing, so both cases look the same
        ' below.
        Prefetcher = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management\PrefetchParameters", "EnablePrefetcher", Nothing)
        ' The variable is Object, so this comparison is late bound. A DWORD comes back as a
        ' boxed Integer and is compared with the string converted to a number, so a stored 3
        ' matches "3". A REG_SZ is compared as a string, so a stored "03" does not match "3".
        ' Nothing compares as an empty string, so a missing entry never matches and always
        ' counts as needing a fix.
        If (Prefetcher = "3") = False Then
            ' One increment for each registry setting that differs. For example, if only this
            ' value and AutoReboot differ, the label below reads "2 error(s) found!".
            ErroriRegistro = ErroriRegistro + 1
            ' Mismatch branch of the first check. On a fresh log the text now ends with "Registry
            ' errors:", a blank line, "Prefetch Parameters: ", a line break and "It needs to be
            ' fixed".
            RegistryErrors.TextBoxInformation.Text = RegistryErrors.TextBoxInformation.Text & vbNewLine & vbNewLine & "Prefetch Parameters: " & vbNewLine & "It needs to be fixed"
        Else
            ' The matching branch also writes an entry. Each of the registry checks has both
            ' branches, so every registry setting leaves exactly one entry in the log whatever it
            ' holds.
            RegistryErrors.TextBoxInformation.Text = RegistryErrors.TextBoxInformation.Text & vbNewLine & vbNewLine & "Prefetch Parameters: " & vbNewLine & "It doesn't need to be fixed"
        End If
        'System Cache
        Dim ClearPageFileAtShutdown As Object
        ' This value and the next two come from the same Memory Management key, but each is
        ' read and judged on its own.
        ClearPageFileAtShutdown = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management", "ClearPageFileAtShutdown", Nothing)
        ' Expected 0. A missing value also counts as a deviation.
        If (ClearPageFileAtShutdown = "0") = False Then
            ' The count rises by exactly one whatever the stored value is. A stored 1, a stored
            ' "yes" and a missing value all add the same single error.
            ErroriRegistro = ErroriRegistro + 1
            ' Only the outcome is logged, never the value that was found. The log cannot show
            ' whether the value was missing or just different.
            RegistryErrors.TextBoxInformation.Text = RegistryErrors.TextBoxInformation.Text & vbNewLine & vbNewLine & "Memory Management (clear page file at shutdown): " & vbNewLine & "It needs to be fixed"
        Else
            ' The label in the entry is the same text in both branches, so the two entries for a
            ' setting differ only in the final line.
            RegistryErrors.TextBoxInformation.Text = RegistryErrors.TextBoxInformation.Text & vbNewLine & vbNewLine & "Memory Management (clear page file at shutdown): " & vbNewLine & "It doesn't need to be fixed"
        End If

        ' Each check declares its own Object variable and reads the registry afresh, so a check
        ' can be moved or removed without affecting its neighbours.
        Dim LargeSystemCache As Object
        ' The key path and value name are passed as separate strings. A typo in the value name
        ' gives Nothing rather than an error, and the setting then counts as a mismatch.
        LargeSystemCache = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management", "LargeSystemCache", Nothing)
        ' Expected 0. For example, a stored DWORD 1 compares as 1 against 0, the test is False,
        ' and the branch below adds one.
        If (LargeSystemCache = "0") = False Then
            ' At this point ErroriRegistro holds between 0 and 3 more than it did when the scan
            ' began, one for each of the checks so far that differed.
            ErroriRegistro = ErroriRegistro + 1
            ' The entry text here names the large system cache so it can be told apart from the
            ' other Memory Management entries, which read the same key.
            RegistryErrors.TextBoxInformation.Text = RegistryErrors.TextBoxInformation.Text & vbNewLine & vbNewLine & "Memory Management (large system cache): " & vbNewLine & "It needs to be fixed"
        Else
            ' Written only when the value compares equal to 0, such as a DWORD 0 or the text "0".
            RegistryErrors.TextBoxInformation.Text = RegistryErrors.TextBoxInformation.Text & vbNewLine & vbNewLine & "Memory Management (large system cache): " & vbNewLine & "It doesn't need to be fixed"
        End If
        'Memory Management
        Dim SecondLevelDataCache As Object
        ' Third value from the same Memory Management key. It is read by name only, so any order
        ' of values inside the key gives the same result.
        SecondLevelDataCache = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management", "SecondLevelDataCache", Nothing)
        ' Expected 0. A missing value also counts.
        If (SecondLevelDataCache = "0") = False Then
            ' If the three Memory Management values all differ, they add 3 to ErroriRegistro
            ' together with any earlier mismatch.
            ErroriRegistro = ErroriRegistro + 1
            ' This entry and its partner below share the label "Memory Management (second level
            ' data cache): ".
            RegistryErrors.TextBoxInformation.Text = RegistryErrors.TextBoxInformation.Text & vbNewLine & vbNewLine & "Memory Management (second level data cache): " & vbNewLine & "It needs to be fixed"
        Else
            ' A value stored as the text "00" does not match, because string-to-string comparison
            ' is exact. A DWORD 0 does match.
            RegistryErrors.TextBoxInformation.Text = RegistryErrors.TextBoxInformation.Text & vbNewLine & vbNewLine & "Memory Management (second level data cache): " & vbNewLine & "It doesn't need to be fixed"
        End If
        'Fast disk access
        Dim RegFastDiskAccess As Object
        ' The value name is NtfsDisable8dot3NameCreation, while the log entry calls it "Ntfs
        ' Disable Name Creation". A search of the log must use the log label.
        RegFastDiskAccess = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\FileSystem", "NtfsDisable8dot3NameCreation", Nothing)
        ' Expected 0, read from the FileSystem key rather than Memory Management.
        If (RegFastDiskAccess = "0") = False Then
            ' One more registry mismatch. For example, if only Prefetcher and this setting
            ' differed so far, ErroriRegistro has gone up by 2.
            ErroriRegistro = ErroriRegistro + 1
            ' The log label differs from the variable name RegFastDiskAccess. Only the label text
            ' reaches the user.
            RegistryErrors.TextBoxInformation.Text = RegistryErrors.TextBoxInformation.Text & vbNewLine & vbNewLine & "Ntfs Disable Name Creation: " & vbNewLine & "It needs to be fixed"
        Else
            ' Written when the stored value equals 0, numerically or as the text "0".
            RegistryErrors.TextBoxInformation.Text = RegistryErrors.TextBoxInformation.Text & vbNewLine & vbNewLine & "Ntfs Disable Name Creation: " & vbNewLine & "It doesn't need to be fixed"
        End If
        'OptimizeBoot
        Dim OptimizeBoot As Object
        ' This key lies under HKLM\SOFTWARE. A 32-bit process on 64-bit Windows is redirected
        ' to the Wow6432Node view of that branch, so the value seen depends on the bitness of
        ' the process.
        OptimizeBoot = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Dfrg\BootOptimizeFunction", "Enable", Nothing)
        ' The expected value is text, so the stored value is matched as a string, not
        ' converted to a number.
        If (OptimizeBoot = "Y") = False Then
            ' Under the default Option Compare Binary the string comparison is case-sensitive, so
            ' a stored "y" counts as a mismatch here.
            ErroriRegistro = ErroriRegistro + 1
            ' Logged as "Optimize boot". The key path itself never appears in the log.
            RegistryErrors.TextBoxInformation.Text = RegistryErrors.TextBoxInformation.Text & vbNewLine & vbNewLine & "Optimize boot: " & vbNewLine & "It needs to be fixed"
        Else
            ' Only an exact "Y" reaches this branch. A stored "Y " with a trailing space or "Yes"
            ' is logged as needing a fix.
            RegistryErrors.TextBoxInformation.Text = RegistryErrors.TextBoxInformation.Text & vbNewLine & vbNewLine & "Optimize boot: " & vbNewLine & "It doesn't need to be fixed"
        End If

        'Indexing service
        Dim IndexingService As Object
        ' A service's Start value gives its start mode: 0 boot, 1 system, 2 automatic, 3
        ' manual, 4 disabled. Here 3, manual, is expected, as in the service part below.
        IndexingService = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\CiSvc", "Start", Nothing)
        ' This reads the same CiSvc Start value that the service part checks again further down. A
        ' single mismatch therefore raises both ErroriRegistro and errori by one.
        If (IndexingService = "3") = False Then
            ' Counted as a registry error, not a service error, even though the value lives under
            ' the Services key.
            ErroriRegistro = ErroriRegistro + 1
            ' Logged as "Indexing". The service part's later CiSvc check writes no log line, so
            ' this is the only entry for that value.
            RegistryErrors.TextBoxInformation.Text = RegistryErrors.TextBoxInformation.Text & vbNewLine & vbNewLine & "Indexing: " & vbNewLine & "It needs to be fixed"
        Else
            ' Reached when Start is 3. A Start of 2 or 4 takes the branch above.
            RegistryErrors.TextBoxInformation.Text = RegistryErrors.TextBoxInformation.Text & vbNewLine & vbNewLine & "Indexing: " & vbNewLine & "It doesn't need to be fixed"
        End If
        'Support Autoreboot
        Dim Autoreboot As Object
        ' CrashControl lives under HKLM\SYSTEM, so this read is not affected by the SOFTWARE
        ' redirection described for the boot optimisation key.
        Autoreboot = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\CrashControl", "AutoReboot", Nothing)
        ' Expected 1. A missing CrashControl value counts as needing a fix.
        If (Autoreboot = "1") = False Then
            ' For example, if this value is 0, the test 0 = 1 is False, and one is added.
            ErroriRegistro = ErroriRegistro + 1
            ' The label in the log says "Autoreboot on system crashes", which is the only
            ' description of this value the user sees.
            RegistryErrors.TextBoxInformation.Text = RegistryErrors.TextBoxInformation.Text & vbNewLine & vbNewLine & "Autoreboot on system crashes: " & vbNewLine & "It needs to be fixed"
        Else
            ' Reached only when AutoReboot compares equal to 1.
            RegistryErrors.TextBoxInformation.Text = RegistryErrors.TextBoxInformation.Text & vbNewLine & vbNewLine & "Autoreboot on system crashes: " & vbNewLine & "It doesn't need to be fixed"
        End If

        'Auto end of tasks
        Dim WaitToKillServiceTimeout As Object
        ' The value is in milliseconds, so 20000 is 20 seconds.
        WaitToKillServiceTimeout = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control", "WaitToKillServiceTimeout", Nothing)
        ' A DWORD 20000 matches numerically and the text "20000" matches as a string. Anything
        ' else, including a missing value, is counted.
        If (WaitToKillServiceTimeout = "20000") = False Then
            ' A stored 5000 compares as 5000 against 20000, fails, and adds one here.
            ErroriRegistro = ErroriRegistro + 1
            ' The log label keeps its spelling as written. Any code or test that searches the log
            ' text must use it exactly.
            RegistryErrors.TextBoxInformation.Text = RegistryErrors.TextBoxInformation.Text & vbNewLine & vbNewLine & "Wait tokill service timeout: " & vbNewLine & "It needs to be fixed"
        Else
            ' Written when the value is 20000, whether it is stored as a number or as text.
            RegistryErrors.TextBoxInformation.Text = RegistryErrors.TextBoxInformation.Text & vbNewLine & vbNewLine & "Wait tokill service timeout: " & vbNewLine & "It doesn't need to be fixed"
        End If
        ' First of several HKEY_CURRENT_USER checks. Their results describe the account the
        ' process runs under, not every user of the machine.
        Dim AutoEndTasks As Object
        ' HKEY_CURRENT_USER is the hive of the account the process runs under. An elevated run
        ' under another account checks that account's desktop settings. This holds for every
        ' HKEY_CURRENT_USER read below.
        AutoEndTasks = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "AutoEndTasks", Nothing)
        ' Expected 0. A stored "1" fails the test and is counted.
        If (AutoEndTasks = "0") = False Then
            ' Like every registry check, this adds one at most per scan, so the scan can raise
            ' ErroriRegistro by no more than the number of registry checks.
            ErroriRegistro = ErroriRegistro + 1
            ' Logged as "Auto end tasks". The hive is not named in the log.
            RegistryErrors.TextBoxInformation.Text = RegistryErrors.TextBoxInformation.Text & vbNewLine & vbNewLine & "Auto end tasks: " & vbNewLine & "It needs to be fixed"
        Else
            ' Written when AutoEndTasks equals 0.
            RegistryErrors.TextBoxInformation.Text = RegistryErrors.TextBoxInformation.Text & vbNewLine & vbNewLine & "Auto end tasks: " & vbNewLine & "It doesn't need to be fixed"
        End If

        'Menu show Delay
        Dim MenuShowDelay As Object
        ' The value is in milliseconds, so 400 is 0.4 second.
        MenuShowDelay = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "MenuShowDelay", Nothing)
        ' Either the text "400" or a DWORD 400 matches. Text with extra characters, such as a
        ' trailing space, does not.
        If (MenuShowDelay = "400") = False Then
            ' For example, a stored "0" compares as text with "400", is not equal, and adds one.
            ErroriRegistro = ErroriRegistro + 1
            ' Logged under the label "Menu show delay".
            RegistryErrors.TextBoxInformation.Text = RegistryErrors.TextBoxInformation.Text & vbNewLine & vbNewLine & "Menu show delay: " & vbNewLine & "It needs to be fixed"
        Else
            ' Reached only for an exact 400, numeric or textual.
            RegistryErrors.TextBoxInformation.Text = RegistryErrors.TextBoxInformation.Text & vbNewLine & vbNewLine & "Menu show delay: " & vbNewLine & "It doesn't need to be fixed"
        End If

        'Paging files
        Dim Pagingfiles As Object
        ' This path spells "System" with a capital S and lower-case letters after it, unlike the
        ' other HKLM reads. Registry key names ignore case, so it finds the same Memory Management
        ' key.
        Pagingfiles = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\System\CurrentControlSet\Control\Session Manager\Memory Management", "Pagingfiles", Nothing)
        ' The expected value is three entries joined by vbNewLine. Each entry is a path
        ' followed by an initial and a maximum size in megabytes (3000 and 4000). The whole
        ' string has to match, so the order of the entries matters too.
        If (Pagingfiles = "c:\pagefile1\pagefile.sys 3000 4000" & vbNewLine & "c:\pagefile2\pagefile.sys 3000 4000" & vbNewLine & "c:\pagefile3\Pagefile.sys 3000 4000") = False Then
            ' If the comparison itself raises an error, Resume Next carries on at the first
            ' statement inside the If, so the entry is counted and logged as needing a fix.
            ' vbNewLine is a carriage return followed by a line feed, so text joined by a bare
            ' line feed does not match either.
            ErroriRegistro = ErroriRegistro + 1
            ' A value listing the same three paging files in another order, or with other sizes
            ' such as 2048 4096, lands here.
            RegistryErrors.TextBoxInformation.Text = RegistryErrors.TextBoxInformation.Text & vbNewLine & vbNewLine & "Paging files: " & vbNewLine & "It needs to be fixed"
        Else
            ' Under the default Option Compare Binary the match is case-sensitive. The third path
            ' must read "Pagefile.sys" with a capital P, and the first two must be lower case.
            RegistryErrors.TextBoxInformation.Text = RegistryErrors.TextBoxInformation.Text & vbNewLine & vbNewLine & "Paging files: " & vbNewLine & "It doesn't need to be fixed"
        End If

        'Hung App Timeout
        Dim HungAppTimeout As Object
        ' The value is in milliseconds, so 5000 is 5 seconds.
        HungAppTimeout = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "HungAppTimeout", Nothing)
        ' Expected 5000. A stored 10000 fails the test and is counted.
        If (HungAppTimeout = "5000") = False Then
            ' The running total keeps growing across all three HKEY_CURRENT_USER Desktop timeout
            ' checks, one for each that differs.
            ErroriRegistro = ErroriRegistro + 1
            ' Logged as "Hung App Timeout".
            RegistryErrors.TextBoxInformation.Text = RegistryErrors.TextBoxInformation.Text & vbNewLine & vbNewLine & "Hung App Timeout: " & vbNewLine & "It needs to be fixed"
        Else
            ' Written when HungAppTimeout equals 5000.
            RegistryErrors.TextBoxInformation.Text = RegistryErrors.TextBoxInformation.Text & vbNewLine & vbNewLine & "Hung App Timeout: " & vbNewLine & "It doesn't need to be fixed"
        End If

        'ForegroundLockTimeout 
        Dim ForegroundLockTimeout As Object
        ' The value is in milliseconds, so 200000 (hex 30d40) is 200 seconds.
        ForegroundLockTimeout = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "ForegroundLockTimeout", Nothing)
        ' Comparison against "200000" uses the decimal form. A DWORD read back from the registry
        ' arrives as a decimal Integer, so its hex display does not matter.
        If (ForegroundLockTimeout = "200000") = False Then
            ' For example, a stored 0 is not 200000, so this check adds one.
            ErroriRegistro = ErroriRegistro + 1
            ' Logged as "Foreground lock timeout".
            RegistryErrors.TextBoxInformation.Text = RegistryErrors.TextBoxInformation.Text & vbNewLine & vbNewLine & "Foreground lock timeout: " & vbNewLine & "It needs to be fixed"
        Else
            ' Reached for an exact 200000.
            RegistryErrors.TextBoxInformation.Text = RegistryErrors.TextBoxInformation.Text & vbNewLine & vbNewLine & "Foreground lock timeout: " & vbNewLine & "It doesn't need to be fixed"
        End If

        'Migrate Proxy 
        Dim MigrateProxy As Object
        ' This is the last of the registry checks and the last HKEY_CURRENT_USER read. Every later
        ' read is a service Start value under HKLM.
        MigrateProxy = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Internet Settings", "MigrateProxy", Nothing)
        ' Expected 0. A missing value is counted like any other mismatch.
        If (MigrateProxy = "0") = False Then
            ' With this check included there are fifteen registry checks, so one scan raises
            ' ErroriRegistro by at most 15.
            ErroriRegistro = ErroriRegistro + 1
            ' Last registry entry in the log. The "Services optimization:" heading follows it.
            RegistryErrors.TextBoxInformation.Text = RegistryErrors.TextBoxInformation.Text & vbNewLine & vbNewLine & "Migrate proxy: " & vbNewLine & "It needs to be fixed"
        Else
            ' Written when MigrateProxy equals 0.
            RegistryErrors.TextBoxInformation.Text = RegistryErrors.TextBoxInformation.Text & vbNewLine & vbNewLine & "Migrate proxy: " & vbNewLine & "It doesn't need to be fixed"
        End If

        ' This is written after the last registry check and before any service check, so it
        ' shows only ErroriRegistro and never includes errori. Because ErroriRegistro is not
        ' reset in this method, a scan that finds 3 mismatches after an earlier scan that
        ' found 3 shows "6 error(s) found!".
        LabelRegisrtySettings.Text = ErroriRegistro & " error(s) found!"

        ' Heading for the service part of the log. From here on, mismatches add to errori, not
        ' to ErroriRegistro.
        RegistryErrors.TextBoxInformation.Text = RegistryErrors.TextBoxInformation.Text & vbNewLine & vbNewLine & "Services optimization:"


        'Abiosdsk
        Dim Abiosdsk As Object
        ' Every service check reads Start under HKLM\SYSTEM\CurrentControlSet\Services\
        ' followed by the service key name. When a service is not installed its key is
        ' missing, GetValue returns Nothing, and the service counts as a deviation.
        Abiosdsk = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Abiosdsk", "Start", Nothing)
        ' Expected 4, disabled. A Start of 3 fails the test, and so does a missing service key.
        If (Abiosdsk = "4") = False Then
            ' Service mismatches go to errori, which is kept apart from the registry count
            ' shown in the label.
            errori = errori + 1
            ' One of only six service checks that write to the log. The others are Alerter,
            ' AudioSrv, Netlogon, seclogon and stisvc.
            RegistryErrors.TextBoxInformation.Text = RegistryErrors.TextBoxInformation.Text & vbNewLine & vbNewLine & "Abiosdsk service: " & vbNewLine & "It needs to be fixed"
        Else
            ' Written when Abiosdsk's Start equals 4.
            RegistryErrors.TextBoxInformation.Text = RegistryErrors.TextBoxInformation.Text & vbNewLine & vbNewLine & "Abiosdsk service: " & vbNewLine & "It doesn't need to be fixed"
        End If

        'abp480n5
        Dim abp480n5 As Object
        ' Service checks from here read one Start value each and compare it with a single expected
        ' mode. None of them looks at any other value under the service key.
        abp480n5 = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\abp480n5", "Start", Nothing)
        ' This check only counts; it writes nothing to the log either way. Most service checks
        ' below work the same way, and only a few write log lines.
        If (abp480n5 = "4") = False Then
            ' Starting from zero, errori is now 2 if both Abiosdsk and abp480n5 differ, and the
            ' log still shows only the Abiosdsk entry.
            errori = errori + 1
        End If

        'ACPI
        Dim ACPI As Object
        ' ACPI is one of the services expected at boot start. A Start of 1 or higher is counted.
        ACPI = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ACPI", "Start", Nothing)
        ' Expected 0, boot start.
        If (ACPI = "0") = False Then
            ' Counted silently. Only the final errori total reflects this mismatch.
            errori = errori + 1
        End If

        'ACPIEC
        Dim ACPIEC As Object
        ' Read from the ACPIEC service key.
        ACPIEC = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ACPIEC", "Start", Nothing)
        ' Expected 4, disabled.
        If (ACPIEC = "4") = False Then
            ' A stored 3, manual, fails the comparison with 4 and adds one.
            errori = errori + 1
        End If

        'adpu160m
        Dim adpu160m As Object
        ' Expected 4, disabled, like the other disabled-mode checks around it.
        adpu160m = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\adpu160m", "Start", Nothing)
        If (adpu160m = "4") = False Then
            ' Adds to errori only. LabelRegisrtySettings was written before the service part and
            ' does not change here.
            errori = errori + 1
        End If

        'AFD
        Dim AFD As Object
        ' AFD is expected at system start.
        AFD = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\AFD", "Start", Nothing)
        ' Expected 1, system start.
        If (AFD = "1") = False Then
            ' A Start of 2 for AFD is not 1, so it is counted.
            errori = errori + 1
        End If

        'Aha154x
        Dim Aha154x As Object
        ' Expected 4, disabled.
        Aha154x = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Aha154x", "Start", Nothing)
        If (Aha154x = "4") = False Then
            ' No log line either way.
            errori = errori + 1
        End If

        'aic78u2
        Dim aic78u2 As Object
        ' Expected 4.
        aic78u2 = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\aic78u2", "Start", Nothing)
        If (aic78u2 = "4") = False Then
            errori = errori + 1
        End If
        'aic78xx
        Dim aic78xx As Object
        ' Expected 4. A missing aic78xx key gives Nothing and is counted.
        aic78xx = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\aic78xx", "Start", Nothing)
        If (aic78xx = "4") = False Then
            ' Silent increment of errori.
            errori = errori + 1
        End If

        'Alerter
        Dim Alerter As Object
        ' Read from the Alerter service key.
        Alerter = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Alerter", "Start", Nothing)
        ' Expected 4, disabled. This is one of the few service checks that writes a log line
        ' for both outcomes.
        If (Alerter = "4") = False Then
            ' The count and the log line both come from this branch, so the log and errori agree
            ' for Alerter.
            errori = errori + 1
            ' Logged as "Alerter service". The Start value found is not written.
            RegistryErrors.TextBoxInformation.Text = RegistryErrors.TextBoxInformation.Text & vbNewLine & vbNewLine & "Alerter service: " & vbNewLine & "It needs to be fixed"
        Else
            ' Written when Alerter's Start is 4.
            RegistryErrors.TextBoxInformation.Text = RegistryErrors.TextBoxInformation.Text & vbNewLine & vbNewLine & "Alerter service: " & vbNewLine & "It doesn't need to be fixed"
        End If

        'ALG
        Dim ALG As Object
        ' ALG, expected manual.
        ALG = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ALG", "Start", Nothing)
        ' Expected 3, manual start.
        If (ALG = "3") = False Then
            ' A Start of 2, automatic, differs from 3 and is counted.
            errori = errori + 1
        End If
        'AliIde
        Dim AliIde As Object
        ' Expected 4, disabled.
        AliIde = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\AliIde", "Start", Nothing)
        If (AliIde = "4") = False Then
            ' Silent increment.
            errori = errori + 1
        End If
        'amsint
        Dim amsint As Object
        ' Expected 4.
        amsint = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\amsint", "Start", Nothing)
        If (amsint = "4") = False Then
            errori = errori + 1
        End If

        'AppMgmt
        Dim AppMgmt As Object
        ' AppMgmt, expected 3, manual start.
        AppMgmt = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\AppMgmt", "Start", Nothing)
        If (AppMgmt = "3") = False Then
            ' A Start of 4 counts as a mismatch just as 2 does. The test only asks whether the
            ' value equals 3.
            errori = errori + 1
        End If

        'asc
        Dim asc As Object
        ' The local variable asc holds only this Start value, and the key path uses the same name.
        asc = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\asc", "Start", Nothing)
        ' Expected 4, disabled.
        If (asc = "4") = False Then
            errori = errori + 1
        End If

        'asc3350p
        Dim asc3350p As Object
        ' Expected 4. The key name asc3350p differs from the next check's asc3350 only by its
        ' final letter.
        asc3350p = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\asc3350p", "Start", Nothing)
        If (asc3350p = "4") = False Then
            errori = errori + 1
        End If

        'asc3350
        Dim asc3350 As Object
        ' Expected 4.
        asc3350 = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\asc3350", "Start", Nothing)
        If (asc3350 = "4") = False Then
            errori = errori + 1
        End If
        'AsyncMac
        Dim AsyncMac As Object
        ' Read from the AsyncMac key.
        AsyncMac = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\AsyncMac", "Start", Nothing)
        ' Expected 3, manual start.
        If (AsyncMac = "3") = False Then
            ' Counted without a log line.
            errori = errori + 1
        End If


        'atapi
        Dim atapi As Object
        ' atapi, expected 0, boot start.
        atapi = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\atapi", "Start", Nothing)
        If (atapi = "0") = False Then
            ' A Start of 3 for atapi is counted here.
            errori = errori + 1
        End If
        'Atdisk
        Dim Atdisk As Object
        ' Expected 4.
        Atdisk = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Atdisk", "Start", Nothing)
        If (Atdisk = "4") = False Then
            errori = errori + 1
        End If
        'Atmarpc
        Dim Atmarpc As Object
        ' Atmarpc, expected 3, manual.
        Atmarpc = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Atmarpc", "Start", Nothing)
        If (Atmarpc = "3") = False Then
            errori = errori + 1
        End If


        'AudioSrv
        Dim AudioSrv As Object
        ' Read from the AudioSrv key.
        AudioSrv = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\AudioSrv", "Start", Nothing)
        ' Expected 2, automatic start. The result is logged as "Audio service".
        If (AudioSrv = "2") = False Then
            ' Counted and logged together.
            errori = errori + 1
            ' The log label is "Audio service", which differs from the key name AudioSrv.
            RegistryErrors.TextBoxInformation.Text = RegistryErrors.TextBoxInformation.Text & vbNewLine & vbNewLine & "Audio service: " & vbNewLine & "It needs to be fixed"
        Else
            ' Written when AudioSrv's Start equals 2.
            RegistryErrors.TextBoxInformation.Text = RegistryErrors.TextBoxInformation.Text & vbNewLine & vbNewLine & "Audio service: " & vbNewLine & "It doesn't need to be fixed"
        End If
        'audstub
        Dim audstub As Object
        ' audstub, expected 3, manual.
        audstub = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\audstub", "Start", Nothing)
        If (audstub = "3") = False Then
            errori = errori + 1
        End If
        'Beep
        Dim Beep As Object
        ' The local Beep holds the registry value for the Beep service key.
        Beep = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Beep", "Start", Nothing)
        ' Expected 1, system start.
        If (Beep = "1") = False Then
            errori = errori + 1
        End If
        'BITS
        Dim BITS As Object
        ' BITS, expected 3, manual.
        BITS = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\BITS", "Start", Nothing)
        If (BITS = "3") = False Then
            ' A Start of 2 is counted here, as any value other than 3 is.
            errori = errori + 1
        End If
        'Browser
        Dim Browser As Object
        ' Read from the Browser key.
        Browser = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Browser", "Start", Nothing)
        ' Expected 2, automatic start.
        If (Browser = "2") = False Then
            ' Silent increment.
            errori = errori + 1
        End If


        'cbidf2k
        Dim cbidf2k As Object
        ' Expected 4, disabled.
        cbidf2k = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\cbidf2k", "Start", Nothing)
        If (cbidf2k = "4") = False Then
            errori = errori + 1
        End If

        'cd20xrnt
        Dim cd20xrnt As Object
        ' Expected 4.
        cd20xrnt = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\cd20xrnt", "Start", Nothing)
        If (cd20xrnt = "4") = False Then
            errori = errori + 1
        End If

        'Cdaudio
        Dim Cdaudio As Object
        ' Cdaudio, expected 1, system start.
        Cdaudio = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Cdaudio", "Start", Nothing)
        If (Cdaudio = "1") = False Then
            errori = errori + 1
        End If

        'Cdfs
        Dim Cdfs As Object
        ' Cdfs, expected 4, disabled.
        Cdfs = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Cdfs", "Start", Nothing)
        If (Cdfs = "4") = False Then
            errori = errori + 1
        End If
        'Cdrom
        Dim Cdrom As Object
        ' Cdrom, expected 1.
        Cdrom = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Cdrom", "Start", Nothing)
        If (Cdrom = "1") = False Then
            errori = errori + 1
        End If
        'Changer
        Dim Changer As Object
        ' Changer, expected 1, system start.
        Changer = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Changer", "Start", Nothing)
        If (Changer = "1") = False Then
            errori = errori + 1
        End If

        'CiSvc
        Dim CiSvc As Object
        ' Second read of CiSvc's Start value. The Indexing check in the registry part has already
        ' judged it against the same expected 3.
        CiSvc = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\CiSvc", "Start", Nothing)
        ' A CiSvc mismatch therefore adds one here and one to ErroriRegistro, and AfterClean's
        ' message box sums both counters, so the message counts it twice.
        If (CiSvc = "3") = False Then
            errori = errori + 1
        End If
        'ClipSrv
        Dim ClipSrv As Object
        ' ClipSrv, expected 4, disabled.
        ClipSrv = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ClipSrv", "Start", Nothing)
        If (ClipSrv = "4") = False Then
            errori = errori + 1
        End If
        'CmdIde
        Dim CmdIde As Object
        ' Expected 4.
        CmdIde = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\CmdIde", "Start", Nothing)
        If (CmdIde = "4") = False Then
            errori = errori + 1
        End If
        'COMSysApp
        Dim COMSysApp As Object
        ' COMSysApp, expected 3, manual.
        COMSysApp = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\COMSysApp", "Start", Nothing)
        If (COMSysApp = "3") = False Then
            errori = errori + 1
        End If

        'Cpqarray
        Dim Cpqarray As Object
        ' Expected 4.
        Cpqarray = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Cpqarray", "Start", Nothing)
        If (Cpqarray = "4") = False Then
            errori = errori + 1
        End If
        'CryptSvc
        Dim CryptSvc As Object
        ' CryptSvc, expected 2, automatic.
        CryptSvc = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\CryptSvc", "Start", Nothing)
        If (CryptSvc = "2") = False Then
            errori = errori + 1
        End If
        'dac2w2k
        Dim dac2w2k As Object
        ' Expected 4.
        dac2w2k = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\dac2w2k", "Start", Nothing)
        If (dac2w2k = "4") = False Then
            errori = errori + 1
        End If

        'dac960nt
        Dim dac960nt As Object
        ' Expected 4.
        dac960nt = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\dac960nt", "Start", Nothing)
        If (dac960nt = "4") = False Then
            errori = errori + 1
        End If

        'DcomLaunch
        Dim DcomLaunch As Object
        ' DcomLaunch, expected 2, automatic.
        DcomLaunch = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\DcomLaunch", "Start", Nothing)
        If (DcomLaunch = "2") = False Then
            errori = errori + 1
        End If
        'Dhcp
        Dim Dhcp As Object
        ' Dhcp, expected 2.
        Dhcp = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Dhcp", "Start", Nothing)
        If (Dhcp = "2") = False Then
            errori = errori + 1
        End If
        'Disk
        Dim Disk As Object
        ' Read from the Disk key.
        Disk = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Disk", "Start", Nothing)
        ' Expected 0, boot start.
        If (Disk = "0") = False Then
            errori = errori + 1
        End If
        'dmadmin
        Dim dmadmin As Object
        ' dmadmin, expected 3, manual.
        dmadmin = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\dmadmin", "Start", Nothing)
        If (dmadmin = "3") = False Then
            errori = errori + 1
        End If
        'dmboot
        Dim dmboot As Object
        ' dmboot, expected 4, disabled, while the neighbouring dmio and dmload are expected 0.
        dmboot = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\dmboot", "Start", Nothing)
        If (dmboot = "4") = False Then
            errori = errori + 1
        End If

        'dmio
        Dim dmio As Object
        ' dmio, expected 0, boot start.
        dmio = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\dmio", "Start", Nothing)
        If (dmio = "0") = False Then
            errori = errori + 1
        End If

        'dmload
        Dim dmload As Object
        ' dmload, expected 0.
        dmload = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\dmload", "Start", Nothing)
        If (dmload = "0") = False Then
            errori = errori + 1
        End If

        'dmserver
        Dim dmserver As Object
        ' dmserver, expected 2, automatic.
        dmserver = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\dmserver", "Start", Nothing)
        If (dmserver = "2") = False Then
            errori = errori + 1
        End If
        'Dnscache
        Dim Dnscache As Object
        ' Dnscache, expected 2.
        Dnscache = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Dnscache", "Start", Nothing)
        If (Dnscache = "2") = False Then
            errori = errori + 1
        End If
        'Dot3svc
        Dim Dot3svc As Object
        ' Dot3svc, expected 3, manual.
        Dot3svc = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Dot3svc", "Start", Nothing)
        If (Dot3svc = "3") = False Then
            errori = errori + 1
        End If

        'dpti2o
        Dim dpti2o As Object
        ' Expected 4.
        dpti2o = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\dpti2o", "Start", Nothing)
        If (dpti2o = "4") = False Then
            errori = errori + 1
        End If
        'Eaphost
        Dim Eaphost As Object
        ' Eaphost, expected 3.
        Eaphost = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Eaphost", "Start", Nothing)
        If (Eaphost = "3") = False Then
            errori = errori + 1
        End If
        'ERSvc
        Dim ERSvc As Object
        ' ERSvc, expected 2, automatic.
        ERSvc = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ERSvc", "Start", Nothing)
        If (ERSvc = "2") = False Then
            errori = errori + 1
        End If
        'Eventlog
        Dim Eventlog As Object
        ' Eventlog, expected 2.
        Eventlog = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Eventlog", "Start", Nothing)
        If (Eventlog = "2") = False Then
            errori = errori + 1
        End If

        'EventSystem
        Dim EventSystem As Object
        ' EventSystem, expected 3, manual.
        EventSystem = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\EventSystem", "Start", Nothing)
        If (EventSystem = "3") = False Then
            errori = errori + 1
        End If

        'Fastfat
        Dim Fastfat As Object
        ' Fastfat, expected 4, disabled.
        Fastfat = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Fastfat", "Start", Nothing)
        If (Fastfat = "4") = False Then
            errori = errori + 1
        End If
        'FastUserSwitchingCompatibility
        Dim FastUserSwitchingCompatibility As Object
        ' FastUserSwitchingCompatibility, expected 3.
        FastUserSwitchingCompatibility = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\FastUserSwitchingCompatibility", "Start", Nothing)
        If (FastUserSwitchingCompatibility = "3") = False Then
            errori = errori + 1
        End If
        'Fdc
        Dim Fdc As Object
        ' Fdc, expected 3, manual.
        Fdc = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Fdc", "Start", Nothing)
        If (Fdc = "3") = False Then
            errori = errori + 1
        End If
        'Fips
        Dim Fips As Object
        ' Fips, expected 1, system start.
        Fips = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Fips", "Start", Nothing)
        If (Fips = "1") = False Then
            errori = errori + 1
        End If
        'Flpydisk
        Dim Flpydisk As Object
        ' Flpydisk, expected 1.
        Flpydisk = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Flpydisk", "Start", Nothing)
        If (Flpydisk = "1") = False Then
            errori = errori + 1
        End If
        'FltMgr
        Dim FltMgr As Object
        ' FltMgr, expected 0, boot start.
        FltMgr = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\FltMgr", "Start", Nothing)
        If (FltMgr = "0") = False Then
            errori = errori + 1
        End If
        'Fs_Rec
        Dim Fs_Rec As Object
        ' Fs_Rec, expected 1.
        Fs_Rec = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Fs_Rec", "Start", Nothing)
        If (Fs_Rec = "1") = False Then
            errori = errori + 1
        End If
        'Ftdisk
        Dim Ftdisk As Object
        ' Ftdisk, expected 0.
        Ftdisk = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Ftdisk", "Start", Nothing)
        If (Ftdisk = "0") = False Then
            errori = errori + 1
        End If
        'Gpc
        Dim Gpc As Object
        ' Gpc, expected 3.
        Gpc = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Gpc", "Start", Nothing)
        If (Gpc = "3") = False Then
            errori = errori + 1
        End If
        'helpsvc
        Dim helpsvc As Object
        ' helpsvc, expected 2, automatic.
        helpsvc = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\helpsvc", "Start", Nothing)
        If (helpsvc = "2") = False Then
            errori = errori + 1
        End If
        'HidServ
        Dim HidServ As Object
        ' HidServ, expected 4, disabled.
        HidServ = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\HidServ", "Start", Nothing)
        If (HidServ = "4") = False Then
            errori = errori + 1
        End If
        'hkmsvc
        Dim hkmsvc As Object
        ' hkmsvc, expected 3.
        hkmsvc = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\hkmsvc", "Start", Nothing)
        If (hkmsvc = "3") = False Then
            errori = errori + 1
        End If
        'hpn
        Dim hpn As Object
        ' Expected 4.
        hpn = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\hpn", "Start", Nothing)
        If (hpn = "4") = False Then
            errori = errori + 1
        End If
        'HTTP
        Dim HTTP As Object
        ' HTTP, expected 3, manual.
        HTTP = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\HTTP", "Start", Nothing)
        If (HTTP = "3") = False Then
            errori = errori + 1
        End If
        'HTTPFilter
        Dim HTTPFilter As Object
        ' HTTPFilter, expected 3. This is a separate key from HTTP, read and counted on its own.
        HTTPFilter = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\HTTPFilter", "Start", Nothing)
        If (HTTPFilter = "3") = False Then
            errori = errori + 1
        End If
        'i2omgmt
        Dim i2omgmt As Object
        ' i2omgmt, expected 1, system start.
        i2omgmt = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\i2omgmt", "Start", Nothing)
        If (i2omgmt = "1") = False Then
            errori = errori + 1
        End If
        'i2omp
        Dim i2omp As Object
        ' i2omp, expected 4, disabled.
        i2omp = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\i2omp", "Start", Nothing)
        If (i2omp = "4") = False Then
            errori = errori + 1
        End If

        'i8042prt
        Dim i8042prt As Object
        ' i8042prt, expected 1.
        i8042prt = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\i8042prt", "Start", Nothing)
        If (i8042prt = "1") = False Then
            errori = errori + 1
        End If

        'Imapi
        Dim Imapi As Object
        ' Imapi, expected 1.
        Imapi = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Imapi", "Start", Nothing)
        If (Imapi = "1") = False Then
            errori = errori + 1
        End If
        'ImapiService
        Dim ImapiService As Object
        ' ImapiService, expected 3, manual. It is judged separately from Imapi above.
        ImapiService = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ImapiService", "Start", Nothing)
        If (ImapiService = "3") = False Then
            errori = errori + 1
        End If
        'ini910u
        Dim ini910u As Object
        ' Expected 4.
        ini910u = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ini910u", "Start", Nothing)
        If (ini910u = "4") = False Then
            errori = errori + 1
        End If
        'IntelIde
        Dim IntelIde As Object
        ' IntelIde, expected 0, boot start.
        IntelIde = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\IntelIde", "Start", Nothing)
        If (IntelIde = "0") = False Then
            errori = errori + 1
        End If
        'Intelppm
        Dim Intelppm As Object
        ' Intelppm, expected 1.
        Intelppm = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Intelppm", "Start", Nothing)
        If (Intelppm = "1") = False Then
            errori = errori + 1
        End If

        'Ip6Fw
        Dim Ip6Fw As Object
        ' Ip6Fw, expected 3.
        Ip6Fw = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Ip6Fw", "Start", Nothing)
        If (Ip6Fw = "3") = False Then
            errori = errori + 1
        End If
        'IpFilterDriver
        Dim IpFilterDriver As Object
        ' IpFilterDriver, expected 3.
        IpFilterDriver = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\IpFilterDriver", "Start", Nothing)
        If (IpFilterDriver = "3") = False Then
            errori = errori + 1
        End If
        'IpInIp
        Dim IpInIp As Object
        ' IpInIp, expected 3.
        IpInIp = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\IpInIp", "Start", Nothing)
        If (IpInIp = "3") = False Then
            errori = errori + 1
        End If
        'IpNat
        Dim IpNat As Object
        ' IpNat, expected 3.
        IpNat = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\IpNat", "Start", Nothing)
        If (IpNat = "3") = False Then
            errori = errori + 1
        End If
        'IPSec
        Dim IPSec As Object
        ' IPSec, expected 1, system start.
        IPSec = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\IPSec", "Start", Nothing)
        If (IPSec = "1") = False Then
            errori = errori + 1
        End If
        'IRENUM
        Dim IRENUM As Object
        ' IRENUM, expected 3.
        IRENUM = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\IRENUM", "Start", Nothing)
        If (IRENUM = "3") = False Then
            errori = errori + 1
        End If
        'isapnp
        Dim isapnp As Object
        ' isapnp, expected 0.
        isapnp = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\isapnp", "Start", Nothing)
        If (isapnp = "0") = False Then
            errori = errori + 1
        End If
        'Kbdclass
        Dim Kbdclass As Object
        ' Kbdclass, expected 1.
        Kbdclass = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Kbdclass", "Start", Nothing)
        If (Kbdclass = "1") = False Then
            errori = errori + 1
        End If
        'KSecDD
        Dim KSecDD As Object
        ' KSecDD, expected 0, boot start.
        KSecDD = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\KSecDD", "Start", Nothing)
        If (KSecDD = "0") = False Then
            errori = errori + 1
        End If
        'lanmanserver
        Dim lanmanserver As Object
        ' lanmanserver, expected 2, automatic.
        lanmanserver = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\lanmanserver", "Start", Nothing)
        If (lanmanserver = "2") = False Then
            errori = errori + 1
        End If
        'lanmanworkstation
        Dim lanmanworkstation As Object
        ' Registry key names are not case-sensitive, so the lower-case name still finds the
        ' service key.
        lanmanworkstation = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\lanmanworkstation", "Start", Nothing)
        ' Expected 2, automatic, the same as lanmanserver above.
        If (lanmanworkstation = "2") = False Then
            errori = errori + 1
        End If

        'lbrtfdc
        Dim lbrtfdc As Object
        ' lbrtfdc, expected 1.
        lbrtfdc = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\lbrtfdc", "Start", Nothing)
        If (lbrtfdc = "1") = False Then
            errori = errori + 1
        End If

        'LmHosts
        Dim LmHosts As Object
        ' LmHosts, expected 2.
        LmHosts = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\LmHosts", "Start", Nothing)
        If (LmHosts = "2") = False Then
            errori = errori + 1
        End If
        'Messenger
        Dim Messenger As Object
        ' Read from the Messenger key.
        Messenger = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Messenger", "Start", Nothing)
        ' Expected 4, disabled.
        If (Messenger = "4") = False Then
            ' Counted silently.
            errori = errori + 1
        End If
        'mnmdd
        Dim mnmdd As Object
        ' mnmdd, expected 1.
        mnmdd = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\mnmdd", "Start", Nothing)
        If (mnmdd = "1") = False Then
            errori = errori + 1
        End If
        'mnmsrvc
        Dim mnmsrvc As Object
        ' mnmsrvc, expected 3.
        mnmsrvc = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\mnmsrvc", "Start", Nothing)
        If (mnmsrvc = "3") = False Then
            errori = errori + 1
        End If

        'Modem
        Dim Modem As Object
        ' Modem, expected 4, disabled.
        Modem = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Modem", "Start", Nothing)
        If (Modem = "4") = False Then
            errori = errori + 1
        End If
        'Mouclass
        Dim Mouclass As Object
        ' Mouclass, expected 1, system start.
        Mouclass = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Mouclass", "Start", Nothing)
        If (Mouclass = "1") = False Then
            errori = errori + 1
        End If
        'MountMgr
        Dim MountMgr As Object
        ' MountMgr, expected 0.
        MountMgr = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\MountMgr", "Start", Nothing)
        If (MountMgr = "0") = False Then
            errori = errori + 1
        End If
        'mraid35x
        Dim mraid35x As Object
        ' Expected 4.
        mraid35x = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\mraid35x", "Start", Nothing)
        If (mraid35x = "4") = False Then
            errori = errori + 1
        End If

        'MRxDAV
        Dim MRxDAV As Object
        ' MRxDAV, expected 3, manual.
        MRxDAV = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\MRxDAV", "Start", Nothing)
        If (MRxDAV = "3") = False Then
            errori = errori + 1
        End If

        'MRxSmb
        Dim MRxSmb As Object
        ' MRxSmb, expected 1.
        MRxSmb = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\MRxSmb", "Start", Nothing)
        If (MRxSmb = "1") = False Then
            errori = errori + 1
        End If

        'MSDTC
        Dim MSDTC As Object
        ' MSDTC, expected 3.
        MSDTC = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\MSDTC", "Start", Nothing)
        If (MSDTC = "3") = False Then
            errori = errori + 1
        End If
        'Msfs
        Dim Msfs As Object
        ' Msfs, expected 1.
        Msfs = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Msfs", "Start", Nothing)
        If (Msfs = "1") = False Then
            errori = errori + 1
        End If
        'MSIServer
        Dim MSIServer As Object
        ' MSIServer, expected 3.
        MSIServer = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\MSIServer", "Start", Nothing)
        If (MSIServer = "3") = False Then
            errori = errori + 1
        End If
        'mssmbios
        Dim mssmbios As Object
        ' mssmbios, expected 3.
        mssmbios = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\mssmbios", "Start", Nothing)
        If (mssmbios = "3") = False Then
            errori = errori + 1
        End If

        'Mup
        Dim Mup As Object
        ' Mup, expected 0, boot start.
        Mup = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Mup", "Start", Nothing)
        If (Mup = "0") = False Then
            errori = errori + 1
        End If


        'napagent
        Dim napagent As Object
        ' napagent, expected 3.
        napagent = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\napagent", "Start", Nothing)
        If (napagent = "3") = False Then
            errori = errori + 1
        End If


        'NDIS
        Dim NDIS As Object
        ' NDIS, expected 0.
        NDIS = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\NDIS", "Start", Nothing)
        If (NDIS = "0") = False Then
            errori = errori + 1
        End If
        'NdisTapi
        Dim NdisTapi As Object
        ' NdisTapi, expected 3.
        NdisTapi = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\NdisTapi", "Start", Nothing)
        If (NdisTapi = "3") = False Then
            errori = errori + 1
        End If
        'Ndisuio
        Dim Ndisuio As Object
        ' Ndisuio, expected 3.
        Ndisuio = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Ndisuio", "Start", Nothing)
        If (Ndisuio = "3") = False Then
            errori = errori + 1
        End If
        'NdisWan
        Dim NdisWan As Object
        ' NdisWan, expected 3.
        NdisWan = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\NdisWan", "Start", Nothing)
        If (NdisWan = "3") = False Then
            errori = errori + 1
        End If
        'NDProxy
        Dim NDProxy As Object
        ' NDProxy, expected 3.
        NDProxy = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\NDProxy", "Start", Nothing)
        If (NDProxy = "3") = False Then
            errori = errori + 1
        End If
        'NetBIOS
        Dim NetBIOS As Object
        ' NetBIOS, expected 1, system start.
        NetBIOS = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\NetBIOS", "Start", Nothing)
        If (NetBIOS = "1") = False Then
            errori = errori + 1
        End If
        'NetBT
        Dim NetBT As Object
        ' NetBT, expected 1.
        NetBT = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\NetBT", "Start", Nothing)
        If (NetBT = "1") = False Then
            errori = errori + 1
        End If
        'NetDDE
        Dim NetDDE As Object
        ' NetDDE, expected 4, disabled.
        NetDDE = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\NetDDE", "Start", Nothing)
        If (NetDDE = "4") = False Then
            errori = errori + 1
        End If
        'NetDDEdsdm
        Dim NetDDEdsdm As Object
        ' NetDDEdsdm, expected 4.
        NetDDEdsdm = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\NetDDEdsdm", "Start", Nothing)
        If (NetDDEdsdm = "4") = False Then
            errori = errori + 1
        End If
        'Netlogon 
        Dim Netlogon As Object
        ' Read from the Netlogon key.
        Netlogon = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Netlogon", "Start", Nothing)
        ' Expected 3, manual start. The result is logged as "Network access".
        If (Netlogon = "3") = False Then
            ' Counted and logged together, like the other logged service checks.
            errori = errori + 1
            ' The log label is "Network access", which does not contain the key name Netlogon.
            RegistryErrors.TextBoxInformation.Text = RegistryErrors.TextBoxInformation.Text & vbNewLine & vbNewLine & "Network access: " & vbNewLine & "It needs to be fixed"
        Else
            ' Written when Netlogon's Start equals 3.
            RegistryErrors.TextBoxInformation.Text = RegistryErrors.TextBoxInformation.Text & vbNewLine & vbNewLine & "Network access: " & vbNewLine & "It doesn't need to be fixed"
        End If
        'Netman
        Dim Netman As Object
        ' Netman, expected 3.
        Netman = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Netman", "Start", Nothing)
        If (Netman = "3") = False Then
            errori = errori + 1
        End If
        'Nla
        Dim Nla As Object
        ' Nla, expected 3.
        Nla = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Nla", "Start", Nothing)
        If (Nla = "3") = False Then
            errori = errori + 1
        End If
        'Npfs
        Dim Npfs As Object
        ' Npfs, expected 1.
        Npfs = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Npfs", "Start", Nothing)
        If (Npfs = "1") = False Then
            errori = errori + 1
        End If
        'Ntfs
        Dim Ntfs As Object
        ' Ntfs, expected 4.
        Ntfs = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Ntfs", "Start", Nothing)
        If (Ntfs = "4") = False Then
            errori = errori + 1
        End If
        'NtLmSsp
        Dim NtLmSsp As Object
        ' NtLmSsp, expected 3.
        NtLmSsp = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\NtLmSsp", "Start", Nothing)
        If (NtLmSsp = "3") = False Then
            errori = errori + 1
        End If
        'NtmsSvc
        Dim NtmsSvc As Object
        ' NtmsSvc, expected 3.
        NtmsSvc = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\NtmsSvc", "Start", Nothing)
        If (NtmsSvc = "3") = False Then
            errori = errori + 1
        End If
        'Null
        Dim Null As Object
        ' The local Null holds the Start value of the Null service key.
        Null = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Null", "Start", Nothing)
        ' Expected 1.
        If (Null = "1") = False Then
            errori = errori + 1
        End If
        'NwlnkFwd
        Dim NwlnkFwd As Object
        ' NwlnkFwd, expected 3.
        NwlnkFwd = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\NwlnkFwd", "Start", Nothing)
        If (NwlnkFwd = "3") = False Then
            errori = errori + 1
        End If
        'Parport
        Dim Parport As Object
        ' Parport, expected 3, manual.
        Parport = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Parport", "Start", Nothing)
        If (Parport = "3") = False Then
            errori = errori + 1
        End If
        'PartMgr
        Dim PartMgr As Object
        ' PartMgr, expected 0, boot start.
        PartMgr = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\PartMgr", "Start", Nothing)
        If (PartMgr = "0") = False Then
            errori = errori + 1
        End If
        'ParVdm
        Dim ParVdm As Object
        ' ParVdm, expected 2, automatic.
        ParVdm = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ParVdm", "Start", Nothing)
        If (ParVdm = "2") = False Then
            errori = errori + 1
        End If
        'PCI
        Dim PCI As Object
        ' PCI, expected 0.
        PCI = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\PCI", "Start", Nothing)
        If (PCI = "0") = False Then
            errori = errori + 1
        End If
        'PCIDump
        Dim PCIDump As Object
        ' PCIDump, expected 1.
        PCIDump = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\PCIDump", "Start", Nothing)
        If (PCIDump = "1") = False Then
            errori = errori + 1
        End If
        'PCIIde
        Dim PCIIde As Object
        ' PCIIde, expected 0.
        PCIIde = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\PCIIde", "Start", Nothing)
        If (PCIIde = "0") = False Then
            errori = errori + 1
        End If
        'Pcmcia
        Dim Pcmcia As Object
        ' Pcmcia, expected 4, disabled.
        Pcmcia = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Pcmcia", "Start", Nothing)
        If (Pcmcia = "4") = False Then
            errori = errori + 1
        End If
        'PDCOMP
        Dim PDCOMP As Object
        ' PDCOMP, expected 3. The next three PD keys also expect 3.
        PDCOMP = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\PDCOMP", "Start", Nothing)
        If (PDCOMP = "3") = False Then
            errori = errori + 1
        End If
        'PDFRAME
        Dim PDFRAME As Object
        ' PDFRAME, expected 3.
        PDFRAME = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\PDFRAME", "Start", Nothing)
        If (PDFRAME = "3") = False Then
            errori = errori + 1
        End If
        'PDRELI
        Dim PDRELI As Object
        ' PDRELI, expected 3.
        PDRELI = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\PDRELI", "Start", Nothing)
        If (PDRELI = "3") = False Then
            errori = errori + 1
        End If
        'PDRFRAME
        Dim PDRFRAME As Object
        ' PDRFRAME, expected 3.
        PDRFRAME = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\PDRFRAME", "Start", Nothing)
        If (PDRFRAME = "3") = False Then
            errori = errori + 1
        End If
        'perc2
        Dim perc2 As Object
        ' perc2, expected 4.
        perc2 = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\perc2", "Start", Nothing)
        If (perc2 = "4") = False Then
            errori = errori + 1
        End If
        'perc2hib
        Dim perc2hib As Object
        ' perc2hib, expected 4.
        perc2hib = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\perc2hib", "Start", Nothing)
        If (perc2hib = "4") = False Then
            errori = errori + 1
        End If
        'PlugPlay
        Dim PlugPlay As Object
        ' PlugPlay, expected 2, automatic.
        PlugPlay = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\PlugPlay", "Start", Nothing)
        If (PlugPlay = "2") = False Then
            errori = errori + 1
        End If
        'PolicyAgent
        Dim PolicyAgent As Object
        ' PolicyAgent, expected 2.
        PolicyAgent = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\PolicyAgent", "Start", Nothing)
        If (PolicyAgent = "2") = False Then
            errori = errori + 1
        End If
        'PptpMiniport
        Dim PptpMiniport As Object
        ' PptpMiniport, expected 3.
        PptpMiniport = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\PptpMiniport", "Start", Nothing)
        If (PptpMiniport = "3") = False Then
            errori = errori + 1
        End If
        'ProtectedStorage
        Dim ProtectedStorage As Object
        ' ProtectedStorage, expected 2.
        ProtectedStorage = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ProtectedStorage", "Start", Nothing)
        If (ProtectedStorage = "2") = False Then
            errori = errori + 1
        End If
        'PSched
        Dim PSched As Object
        ' PSched, expected 3.
        PSched = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\PSched", "Start", Nothing)
        If (PSched = "3") = False Then
            errori = errori + 1
        End If
        'Ptilink
        Dim Ptilink As Object
        ' Ptilink, expected 3.
        Ptilink = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Ptilink", "Start", Nothing)
        If (Ptilink = "3") = False Then
            errori = errori + 1
        End If
        'ql1080
        Dim ql1080 As Object
        ' ql1080, expected 4. The next four ql keys are also expected 4, and each is counted
        ' separately.
        ql1080 = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ql1080", "Start", Nothing)
        If (ql1080 = "4") = False Then
            errori = errori + 1
        End If
        'Ql10wnt 
        Dim Ql10wnt As Object
        ' Ql10wnt, expected 4.
        Ql10wnt = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Ql10wnt", "Start", Nothing)
        If (Ql10wnt = "4") = False Then
            errori = errori + 1
        End If
        'ql12160
        Dim ql12160 As Object
        ' ql12160, expected 4.
        ql12160 = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ql12160", "Start", Nothing)
        If (ql12160 = "4") = False Then
            errori = errori + 1
        End If
        'ql1240
        Dim ql1240 As Object
        ' ql1240, expected 4.
        ql1240 = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ql1240", "Start", Nothing)
        If (ql1240 = "4") = False Then
            errori = errori + 1
        End If
        'ql1280
        Dim ql1280 As Object
        ' ql1280, expected 4.
        ql1280 = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ql1280", "Start", Nothing)
        If (ql1280 = "4") = False Then
            errori = errori + 1
        End If
        'RasAcd
        Dim RasAcd As Object
        ' RasAcd, expected 1, system start.
        RasAcd = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\RasAcd", "Start", Nothing)
        If (RasAcd = "1") = False Then
            errori = errori + 1
        End If
        'RasAuto
        Dim RasAuto As Object
        ' RasAuto, expected 3.
        RasAuto = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\RasAuto", "Start", Nothing)
        If (RasAuto = "3") = False Then
            errori = errori + 1
        End If
        'Rasl2tp
        Dim Rasl2tp As Object
        ' Rasl2tp, expected 3.
        Rasl2tp = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Rasl2tp", "Start", Nothing)
        If (Rasl2tp = "3") = False Then
            errori = errori + 1
        End If
        'RasMan
        Dim RasMan As Object
        ' RasMan, expected 3.
        RasMan = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\RasMan", "Start", Nothing)
        If (RasMan = "3") = False Then
            errori = errori + 1
        End If
        'RasPppoe
        Dim RasPppoe As Object
        ' RasPppoe, expected 3.
        RasPppoe = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\RasPppoe", "Start", Nothing)
        If (RasPppoe = "3") = False Then
            errori = errori + 1
        End If
        'Raspti
        Dim Raspti As Object
        ' Raspti, expected 3.
        Raspti = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Raspti", "Start", Nothing)
        If (Raspti = "3") = False Then
            errori = errori + 1
        End If

        'Rdbss
        Dim Rdbss As Object
        ' Rdbss, expected 1.
        Rdbss = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Rdbss", "Start", Nothing)
        If (Rdbss = "1") = False Then
            errori = errori + 1
        End If
        'RDPCDD
        Dim RDPCDD As Object
        ' RDPCDD, expected 1.
        RDPCDD = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\RDPCDD", "Start", Nothing)
        If (RDPCDD = "1") = False Then
            errori = errori + 1
        End If
        'rdpdr
        Dim rdpdr As Object
        ' rdpdr, expected 3.
        rdpdr = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\rdpdr", "Start", Nothing)
        If (rdpdr = "3") = False Then
            errori = errori + 1
        End If
        'RDPWD
        Dim RDPWD As Object
        ' RDPWD, expected 3.
        RDPWD = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\RDPWD", "Start", Nothing)
        If (RDPWD = "3") = False Then
            errori = errori + 1
        End If
        'RDSessMgr
        Dim RDSessMgr As Object
        ' RDSessMgr, expected 3.
        RDSessMgr = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\RDSessMgr", "Start", Nothing)
        If (RDSessMgr = "3") = False Then
            errori = errori + 1
        End If
        'redbook
        Dim redbook As Object
        ' redbook, expected 1.
        redbook = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\redbook", "Start", Nothing)
        If (redbook = "1") = False Then
            errori = errori + 1
        End If
        'RemoteAccess
        Dim RemoteAccess As Object
        ' RemoteAccess, expected 4, disabled.
        RemoteAccess = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\RemoteAccess", "Start", Nothing)
        If (RemoteAccess = "4") = False Then
            errori = errori + 1
        End If
        'RemoteRegistry
        Dim RemoteRegistry As Object
        ' Read from the RemoteRegistry key.
        RemoteRegistry = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\RemoteRegistry", "Start", Nothing)
        ' Expected 2, automatic start.
        If (RemoteRegistry = "2") = False Then
            ' Counted silently.
            errori = errori + 1
        End If
        'RpcSs
        Dim RpcSs As Object
        ' RpcSs, expected 2.
        RpcSs = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\RpcSs", "Start", Nothing)
        If (RpcSs = "2") = False Then
            errori = errori + 1
        End If
        'RSVP
        Dim RSVP As Object
        ' RSVP, expected 3.
        RSVP = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\RSVP", "Start", Nothing)
        If (RSVP = "3") = False Then
            errori = errori + 1
        End If
        'SamSs
        Dim SamSs As Object
        ' SamSs, expected 2.
        SamSs = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\SamSs", "Start", Nothing)
        If (SamSs = "2") = False Then
            errori = errori + 1
        End If
        'SCardSvr
        Dim SCardSvr As Object
        ' SCardSvr, expected 3.
        SCardSvr = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\SCardSvr", "Start", Nothing)
        If (SCardSvr = "3") = False Then
            errori = errori + 1
        End If
        'Schedule
        Dim Schedule As Object
        ' Schedule, expected 2, automatic.
        Schedule = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Schedule", "Start", Nothing)
        If (Schedule = "2") = False Then
            errori = errori + 1
        End If
        'Secdrv
        Dim Secdrv As Object
        ' Secdrv, expected 3.
        Secdrv = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Secdrv", "Start", Nothing)
        If (Secdrv = "3") = False Then
            errori = errori + 1
        End If
        'seclogon
        Dim seclogon As Object
        ' Read from the seclogon key.
        seclogon = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\seclogon", "Start", Nothing)
        ' Expected 2, automatic start. The result is logged as "Secondary Logon service".
        If (seclogon = "2") = False Then
            ' Counted and logged together.
            errori = errori + 1
            ' The log label "Secondary Logon service" is the only place the user sees this check
            ' named.
            RegistryErrors.TextBoxInformation.Text = RegistryErrors.TextBoxInformation.Text & vbNewLine & vbNewLine & "Secondary Logon service: " & vbNewLine & "It needs to be fixed"
        Else
            ' Written when seclogon's Start equals 2.
            RegistryErrors.TextBoxInformation.Text = RegistryErrors.TextBoxInformation.Text & vbNewLine & vbNewLine & "Secondary Logon service: " & vbNewLine & "It doesn't need to be fixed"
        End If
        'SENS
        Dim SENS As Object
        ' SENS, expected 2.
        SENS = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\SENS", "Start", Nothing)
        If (SENS = "2") = False Then
            errori = errori + 1
        End If
        'serenum
        Dim serenum As Object
        ' serenum, expected 3.
        serenum = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\serenum", "Start", Nothing)
        If (serenum = "3") = False Then
            errori = errori + 1
        End If
        'Serial
        Dim Serial As Object
        ' Serial, expected 1, system start.
        Serial = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Serial", "Start", Nothing)
        If (Serial = "1") = False Then
            errori = errori + 1
        End If
        'Sfloppy
        Dim Sfloppy As Object
        ' Sfloppy, expected 1.
        Sfloppy = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Sfloppy", "Start", Nothing)
        If (Sfloppy = "1") = False Then
            errori = errori + 1
        End If
        'SharedAccess
        Dim SharedAccess As Object
        ' SharedAccess, expected 2.
        SharedAccess = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\SharedAccess", "Start", Nothing)
        If (SharedAccess = "2") = False Then
            errori = errori + 1
        End If
        'ShellHWDetection
        Dim ShellHWDetection As Object
        ' ShellHWDetection, expected 2.
        ShellHWDetection = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ShellHWDetection", "Start", Nothing)
        If (ShellHWDetection = "2") = False Then
            errori = errori + 1
        End If
        'Simbad
        Dim Simbad As Object
        ' Simbad, expected 4, disabled.
        Simbad = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Simbad", "Start", Nothing)
        If (Simbad = "4") = False Then
            errori = errori + 1
        End If
        'Sparrow
        Dim Sparrow As Object
        ' Sparrow, expected 4.
        Sparrow = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Sparrow", "Start", Nothing)
        If (Sparrow = "4") = False Then
            errori = errori + 1
        End If
        'Spooler
        Dim Spooler As Object
        ' Spooler, expected 2, automatic.
        Spooler = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Spooler", "Start", Nothing)
        If (Spooler = "2") = False Then
            errori = errori + 1
        End If
        'sr
        Dim sr As Object
        ' The local sr holds the Start value of the sr key.
        sr = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\sr", "Start", Nothing)
        ' Expected 2.
        If (sr = "2") = False Then
            errori = errori + 1
        End If
        'srservice
        Dim srservice As Object
        ' srservice, expected 2. It is a separate key from sr, read and counted on its own.
        srservice = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\srservice", "Start", Nothing)
        If (srservice = "2") = False Then
            errori = errori + 1
        End If
        'Srv
        Dim Srv As Object
        ' Srv, expected 3.
        Srv = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Srv", "Start", Nothing)
        If (Srv = "3") = False Then
            errori = errori + 1
        End If
        'SSDPSRV
        Dim SSDPSRV As Object
        ' SSDPSRV, expected 3.
        SSDPSRV = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\SSDPSRV", "Start", Nothing)
        If (SSDPSRV = "3") = False Then
            errori = errori + 1
        End If
        'stisvc
        Dim stisvc As Object
        ' Read from the stisvc key.
        stisvc = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\stisvc", "Start", Nothing)
        ' Expected 3, manual start. The result is logged under the WIA service name.
        If (stisvc = "3") = False Then
            ' Counted and logged together. This is the last service check that writes to the log.
            errori = errori + 1
            ' The log label does not contain the key name stisvc.
            RegistryErrors.TextBoxInformation.Text = RegistryErrors.TextBoxInformation.Text & vbNewLine & vbNewLine & "Windows Image Acquisition (WIA) service: " & vbNewLine & "It needs to be fixed"
        Else
            ' Written when stisvc's Start equals 3.
            RegistryErrors.TextBoxInformation.Text = RegistryErrors.TextBoxInformation.Text & vbNewLine & vbNewLine & "Windows Image Acquisition (WIA) service: " & vbNewLine & "It doesn't need to be fixed"
        End If
        'swenum
        Dim swenum As Object
        ' swenum, expected 3.
        swenum = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\swenum", "Start", Nothing)
        If (swenum = "3") = False Then
            errori = errori + 1
        End If
        'SwPrv
        Dim SwPrv As Object
        ' SwPrv, expected 3.
        SwPrv = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\SwPrv", "Start", Nothing)
        If (SwPrv = "3") = False Then
            errori = errori + 1
        End If
        'sym_hi
        Dim sym_hi As Object
        ' sym_hi, expected 4.
        sym_hi = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\sym_hi", "Start", Nothing)
        If (sym_hi = "4") = False Then
            errori = errori + 1
        End If
        'sym_u3
        Dim sym_u3 As Object
        ' sym_u3, expected 4.
        sym_u3 = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\sym_u3", "Start", Nothing)
        If (sym_u3 = "4") = False Then
            errori = errori + 1
        End If
        'symc810
        Dim symc810 As Object
        ' symc810, expected 4.
        symc810 = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\symc810", "Start", Nothing)
        If (symc810 = "4") = False Then
            errori = errori + 1
        End If

        'symc8xx
        Dim symc8xx As Object
        ' symc8xx, expected 4.
        symc8xx = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\symc8xx", "Start", Nothing)
        If (symc8xx = "4") = False Then
            errori = errori + 1
        End If
        'SysmonLog
        Dim SysmonLog As Object
        ' SysmonLog, expected 3.
        SysmonLog = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\SysmonLog", "Start", Nothing)
        If (SysmonLog = "3") = False Then
            errori = errori + 1
        End If
        'TapiSrv
        Dim TapiSrv As Object
        ' TapiSrv, expected 3.
        TapiSrv = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\TapiSrv", "Start", Nothing)
        If (TapiSrv = "3") = False Then
            errori = errori + 1
        End If
        'Tcpip
        Dim Tcpip As Object
        ' Read from the Tcpip key.
        Tcpip = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Tcpip", "Start", Nothing)
        ' Expected 1, system start.
        If (Tcpip = "1") = False Then
            errori = errori + 1
        End If
        'TDPIPE
        Dim TDPIPE As Object
        ' TDPIPE, expected 3.
        TDPIPE = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\TDPIPE", "Start", Nothing)
        If (TDPIPE = "3") = False Then
            errori = errori + 1
        End If
        'TDTCP
        Dim TDTCP As Object
        ' TDTCP, expected 3.
        TDTCP = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\TDTCP", "Start", Nothing)
        If (TDTCP = "3") = False Then
            errori = errori + 1
        End If
        'TermDD
        Dim TermDD As Object
        ' TermDD, expected 1, system start.
        TermDD = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\TermDD", "Start", Nothing)
        If (TermDD = "1") = False Then
            errori = errori + 1
        End If
        'TermService
        Dim TermService As Object
        ' TermService, expected 3.
        TermService = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\TermService", "Start", Nothing)
        If (TermService = "3") = False Then
            errori = errori + 1
        End If
        'Themes
        Dim Themes As Object
        ' Themes, expected 2, automatic.
        Themes = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Themes", "Start", Nothing)
        If (Themes = "2") = False Then
            errori = errori + 1
        End If
        'TlntSvr
        Dim TlntSvr As Object
        ' Read from the TlntSvr key.
        TlntSvr = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\TlntSvr", "Start", Nothing)
        ' Expected 4, disabled.
        If (TlntSvr = "4") = False Then
            errori = errori + 1
        End If
        'TosIde
        Dim TosIde As Object
        ' TosIde, expected 4.
        TosIde = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\TosIde", "Start", Nothing)
        If (TosIde = "4") = False Then
            errori = errori + 1
        End If
        'TrkWks
        Dim TrkWks As Object
        ' TrkWks, expected 2.
        TrkWks = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\TrkWks", "Start", Nothing)
        If (TrkWks = "2") = False Then
            errori = errori + 1
        End If
        'Udfs
        Dim Udfs As Object
        ' Udfs, expected 4, disabled.
        Udfs = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Udfs", "Start", Nothing)
        If (Udfs = "4") = False Then
            errori = errori + 1
        End If
        'ultra
        Dim ultra As Object
        ' ultra, expected 4.
        ultra = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ultra", "Start", Nothing)
        If (ultra = "4") = False Then
            errori = errori + 1
        End If
        'Update 
        Dim Update As Object
        ' The local Update holds the Start value of the Update key.
        Update = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Update", "Start", Nothing)
        ' Expected 3.
        If (Update = "3") = False Then
            errori = errori + 1
        End If
        'upnphost
        Dim upnphost As Object
        ' upnphost, expected 3.
        upnphost = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\upnphost", "Start", Nothing)
        If (upnphost = "3") = False Then
            errori = errori + 1
        End If
        'UPS
        Dim UPS As Object
        ' UPS, expected 3.
        UPS = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\UPS", "Start", Nothing)
        If (UPS = "3") = False Then
            errori = errori + 1
        End If
        'usbehci
        Dim usbehci As Object
        ' usbehci, expected 3. The three USB keys after it also expect 3.
        usbehci = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\usbehci", "Start", Nothing)
        If (usbehci = "3") = False Then
            errori = errori + 1
        End If
        'usbhub
        Dim usbhub As Object
        ' usbhub, expected 3.
        usbhub = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\usbhub", "Start", Nothing)
        If (usbhub = "3") = False Then
            errori = errori + 1
        End If
        'USBSTOR
        Dim USBSTOR As Object
        ' USBSTOR, expected 3.
        USBSTOR = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\USBSTOR", "Start", Nothing)
        If (USBSTOR = "3") = False Then
            errori = errori + 1
        End If
        'usbuhci
        Dim usbuhci As Object
        ' usbuhci, expected 3.
        usbuhci = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\usbuhci", "Start", Nothing)
        If (usbuhci = "3") = False Then
            errori = errori + 1
        End If
        'VgaSave
        Dim VgaSave As Object
        ' VgaSave, expected 1.
        VgaSave = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\VgaSave", "Start", Nothing)
        If (VgaSave = "1") = False Then
            errori = errori + 1
        End If
        'ViaIde
        Dim ViaIde As Object
        ' ViaIde, expected 4.
        ViaIde = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ViaIde", "Start", Nothing)
        If (ViaIde = "4") = False Then
            errori = errori + 1
        End If
        'VolSnap
        Dim VolSnap As Object
        ' VolSnap, expected 0, boot start.
        VolSnap = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\VolSnap", "Start", Nothing)
        If (VolSnap = "0") = False Then
            errori = errori + 1
        End If
        'VSS
        Dim VSS As Object
        ' VSS, expected 3.
        VSS = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\VSS", "Start", Nothing)
        If (VSS = "3") = False Then
            errori = errori + 1
        End If
        'W32Time
        Dim W32Time As Object
        ' W32Time, expected 2, automatic.
        W32Time = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\W32Time", "Start", Nothing)
        If (W32Time = "2") = False Then
            errori = errori + 1
        End If

        'Wanarp
        Dim Wanarp As Object
        ' Wanarp, expected 3.
        Wanarp = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Wanarp", "Start", Nothing)
        If (Wanarp = "3") = False Then
            errori = errori + 1
        End If
        'WDICA
        Dim Wdica As Object
        ' The variable is spelled Wdica while the key path uses WDICA. Only the path decides which
        ' key is read.
        Wdica = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\WDICA", "Start", Nothing)
        ' Expected 3.
        If (Wdica = "3") = False Then
            errori = errori + 1
        End If
        'WebClient
        Dim WebClient As Object
        ' WebClient, expected 2.
        WebClient = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\WebClient", "Start", Nothing)
        If (WebClient = "2") = False Then
            errori = errori + 1
        End If
        'winmgmt
        Dim Winmgmt As Object
        ' The key name is lower case here too; the lookup does not depend on case.
        Winmgmt = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\winmgmt", "Start", Nothing)
        ' Expected 2, automatic.
        If (Winmgmt = "2") = False Then
            errori = errori + 1
        End If
        'Winsock
        Dim Winsock As Object
        ' Winsock, expected 3.
        Winsock = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Winsock", "Start", Nothing)
        If (Winsock = "3") = False Then
            errori = errori + 1
        End If
        'WmdmPmSN
        Dim WmdmPmSN As Object
        ' WmdmPmSN, expected 3.
        WmdmPmSN = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\WmdmPmSN", "Start", Nothing)
        If (WmdmPmSN = "3") = False Then
            errori = errori + 1
        End If
        'Wmi 
        Dim Wmi As Object
        ' Wmi, expected 3.
        Wmi = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Wmi", "Start", Nothing)
        If (Wmi = "3") = False Then
            errori = errori + 1
        End If
        'WmiApSrv 
        Dim WmiApSrv As Object
        ' WmiApSrv, expected 3.
        WmiApSrv = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\WmiApSrv", "Start", Nothing)
        If (WmiApSrv = "3") = False Then
            errori = errori + 1
        End If
        'WS2IFSL
        Dim WS2IFSL As Object
        ' WS2IFSL, expected 1, system start.
        WS2IFSL = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\WS2IFSL", "Start", Nothing)
        If (WS2IFSL = "1") = False Then
            errori = errori + 1
        End If
        'wscsvc
        Dim wscsvc As Object
        ' wscsvc, expected 2.
        wscsvc = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\wscsvc", "Start", Nothing)
        If (wscsvc = "2") = False Then
            errori = errori + 1
        End If
        'wuauserv
        Dim wuauserv As Object
        ' Read from the wuauserv key.
        wuauserv = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\wuauserv", "Start", Nothing)
        ' Expected 2, automatic start.
        If (wuauserv = "2") = False Then
            ' Counted silently.
            errori = errori + 1
        End If
        'WZCSVC
        Dim WZCSVC As Object
        ' WZCSVC, expected 2, automatic.
        WZCSVC = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\WZCSVC", "Start", Nothing)
        If (WZCSVC = "2") = False Then
            errori = errori + 1
        End If
        'xmlprov
        Dim xmlprov As Object
        ' xmlprov, expected 3, manual. This is the final service check.
        xmlprov = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\xmlprov", "Start", Nothing)
        If (xmlprov = "3") = False Then
            ' Final possible increment of errori. Starting from zero, errori now equals the number
            ' of service checks whose Start differed, and AfterClean later resets both counters to
            ' zero.
            errori = errori + 1
        End If

        ' Called once, after every check, so by then both counters and the log text are
        ' complete.
        AfterScan()
    End Sub


End Class
