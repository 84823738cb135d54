Imports Microsoft.VisualBasic.FileIO
Imports FileIO = Microsoft.VisualBasic.FileIO.FileSystem
Imports System.Net
Imports System.Net.Sockets
Imports System.Management
Imports System.Diagnostics


Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region "clean button"
    ''' <summary>
    ''' Brings a fixed set of registry values and service start modes to preset targets. Every value
    ''' is read, compared with its target, and rewritten only when it differs, so a second run on an
    ''' unchanged machine counts nothing. Registry settings are counted in ErroriRegistro and
    ''' service start modes in errori. Neither counter is reset here, so each keeps whatever it held
    ''' before the call and this run adds to it.
    ''' </summary>
    Private Sub CleanDefault()
        ' Any failing read, comparison or write is skipped silently and execution resumes at the
        ' next statement, so the method always reaches AfterClean. If an If condition itself
        ' throws, the next statement is the first one inside that If, so the setting is counted
        ' and rewritten.
        On Error Resume Next
        '**************************************************REGISTRY CLEAN####################################################
        Dim enableprefetcher = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management\PrefetchParameters", "EnablePrefetcher", Nothing)
        ' GetValue returns Nothing when the key or the value is missing. Nothing compares as an
        ' empty string, which never equals "3", so a missing value is counted and written. A DWORD
        ' read back as the Integer 3 is compared numerically with "3" and matches, so no rewrite
        ' follows.
        If Not enableprefetcher = "3" Then
            ' The count rises before the write is attempted, so it records mismatches found,
            ' whether or not the write that follows succeeds.
            ErroriRegistro += 1
            ' Passing an Integer makes SetValue store a DWORD. SetValue also creates the key if it
            ' does not exist. Writes under HKEY_LOCAL_MACHINE need an elevated process, and
            ' without one each write fails and is skipped by Resume Next.
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management\PrefetchParameters", "EnablePrefetcher", 3)
        End If
        Dim clearpagefile = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management", "ClearPageFileAtShutdown", Nothing)
        ' The target is zero, but a missing value still counts here, because Nothing compares as
        ' "" and "" is not equal to "0".
        If Not clearpagefile = "0" Then
            ErroriRegistro += 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management", "ClearPageFileAtShutdown", 0)
        End If
        ' Same read, compare and write pattern as above, this time on the Memory Management key
        ' itself rather than its PrefetchParameters subkey.
        Dim largesystemcache = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management", "LargeSystemCache", Nothing)
        If Not largesystemcache = "0" Then
            ErroriRegistro += 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management", "LargeSystemCache", 0)
        End If
        Dim secondlevel = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management", "SecondLevelDataCache", Nothing)
        If Not secondlevel = "0" Then
            ErroriRegistro += 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management", "SecondLevelDataCache", 0)
        End If
        ' The target here is 0, written as a DWORD like the others in this group.
        Dim disable8dot3 = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\FileSystem", "NtfsDisable8dot3NameCreation", Nothing)
        If Not disable8dot3 = "0" Then
            ErroriRegistro += 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\FileSystem", "NtfsDisable8dot3NameCreation", 0)
        End If
        Dim defrag = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Dfrg\BootOptimizeFunction", "Enable", Nothing)
        ' This target is text, not a number. If the value were stored as a number, converting "Y"
        ' to a number for the comparison would throw, and Resume Next would carry on into the
        ' block, counting and overwriting it.
        If Not defrag = "Y" Then
            ErroriRegistro += 1
            ' A String argument makes SetValue store a REG_SZ value, so this setting stays text.
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Dfrg\BootOptimizeFunction", "Enable", "Y")
        End If
        Dim kernelreboot = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\CrashControl", "AutoReboot", Nothing)
        If Not kernelreboot = "1" Then
            ErroriRegistro += 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\CrashControl", "AutoReboot", 1)
        End If
        Dim waittokillservicetimeout = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control", "WaitToKillServiceTimeout", Nothing)
        ' The target is written as text. A DWORD holding 20000 still matches, because the
        ' comparison converts "20000" to a number, so such a value is left unchanged.
        If Not waittokillservicetimeout = "20000" Then
            ErroriRegistro += 1
            ' Passing the quoted "20000" rather than the number stores a REG_SZ string, not a
            ' DWORD.
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control", "WaitToKillServiceTimeout", "20000")
        End If
        ' HKEY_CURRENT_USER values belong to the account running the program, so these settings
        ' change only for that user.
        Dim autoend = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "AutoEndTasks", Nothing)
        If Not autoend = "0" Then
            ErroriRegistro += 1
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "AutoEndTasks", 0)
        End If
        Dim menushowdelay = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "MenuShowDelay", Nothing)
        ' Compared and written as text, like the other string targets in this section.
        If Not menushowdelay = "400" Then
            ErroriRegistro += 1
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "MenuShowDelay", "400")
        End If
        Dim pagefiles = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\System\CurrentControlSet\Control\Session Manager\Memory Management", "Pagingfiles", Nothing)
        ' The expected value is three lines joined with vbNewLine, a carriage return plus line
        ' feed. Any other separator, spacing or letter case in the stored text counts as a
        ' difference.
        If Not pagefiles = "c:\pagefile1\pagefile.sys 3000 4000" & vbNewLine & "c:\pagefile2\pagefile.sys 3000 4000" & vbNewLine & "c:\pagefile3\Pagefile.sys 3000 4000" Then
            ErroriRegistro += 1
            ' The three lines are passed as one String, so SetValue stores them as a single REG_SZ
            ' value holding the line breaks.
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\System\CurrentControlSet\Control\Session Manager\Memory Management", "Pagingfiles", "c:\pagefile1\pagefile.sys 3000 4000" & vbNewLine & "c:\pagefile2\pagefile.sys 3000 4000" & vbNewLine & "c:\pagefile3\Pagefile.sys 3000 4000")
        End If
        Dim hungtimeout = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "HungAppTimeout", Nothing)
        If Not hungtimeout = "5000" Then
            ErroriRegistro += 1
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "HungAppTimeout", "5000")
        End If
        Dim foregroundtimeout = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "ForegroundLockTimeout", Nothing)
        ' 200000 milliseconds (hex 30d40), written as a number, a DWORD like the system's own value.
        If Not foregroundtimeout = "200000" Then
            ErroriRegistro += 1
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "ForegroundLockTimeout", 200000)
        End If
        Dim proxy = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Internet Settings", "MigrateProxy", Nothing)
        ' This is the last setting counted in ErroriRegistro. The service section below uses the
        ' separate errori counter.
        If Not proxy = "0" Then
            ErroriRegistro += 1
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Internet Settings", "MigrateProxy", 0)
        End If
        ' Set before the services are checked, so the label shows only the fourteen settings
        ' above, plus whatever ErroriRegistro held before. For example, if 3 of the 14 differ and
        ' the counter started at zero, the label reads "3 error(s) corrected!".
        LabelRegisrtySettings.Text = ErroriRegistro & " error(s) corrected!"
        '****************************************************SERVICES###########################################################
        Dim Abiosdsk = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Abiosdsk", "Start", Nothing)
        ' A 4 means disabled. A DWORD holding 4 compares equal to "4", so an already-disabled
        ' service is neither counted nor rewritten.
        If Not Abiosdsk = "4" Then
            ' Service changes go into errori, not ErroriRegistro, so they never appear in the
            ' label set above.
            errori = errori + 1
            ' If the service key is absent, the read returns Nothing, the block is counted, and
            ' SetValue creates the key holding only a Start value. A later run then finds 4 there
            ' and counts nothing.
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Abiosdsk", "Start", 4)
        End If
        ' Registry key names are case-insensitive, so the lower-case spelling in the path reaches
        ' the same key whatever case it was created with.
        Dim Abp480n5 = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\abp480n5", "Start", Nothing)
        If Not Abp480n5 = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\abp480n5", "Start", 4)
        End If
        Dim Acpi = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ACPI", "Start", Nothing)
        ' A 0 is the boot start code.
        If Not Acpi = "0" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ACPI", "Start", 0)
        End If
        Dim Acpiec = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ACPIEC", "Start", Nothing)
        If Not Acpiec = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ACPIEC", "Start", 4)
        End If
        Dim adpu160m = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\adpu160m", "Start", Nothing)
        If Not adpu160m = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\adpu160m", "Start", 4)
        End If
        Dim AFD = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\AFD", "Start", Nothing)
        ' A 1 is the system start code.
        If Not AFD = "1" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\AFD", "Start", 1)
        End If
        Dim Aha154x = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Aha154x", "Start", Nothing)
        If Not Aha154x = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Aha154x", "Start", 4)
        End If
        Dim aic78u2 = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\aic78u2", "Start", Nothing)
        If Not aic78u2 = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\aic78u2", "Start", 4)
        End If
        Dim aic78xx = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\aic78xx", "Start", Nothing)
        If Not aic78xx = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\aic78xx", "Start", 4)
        End If
        Dim Alerter = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Alerter", "Start", Nothing)
        If Not Alerter = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Alerter", "Start", 4)
        End If
        Dim ALG = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ALG", "Start", Nothing)
        ' A 3 is the manual start code.
        If Not ALG = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ALG", "Start", 3)
        End If
        Dim AliIde = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\AliIde", "Start", Nothing)
        If Not AliIde = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\AliIde", "Start", 4)
        End If
        Dim amsint = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\amsint", "Start", Nothing)
        If Not amsint = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\amsint", "Start", 4)
        End If
        Dim appmgmt = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\AppMgmt", "Start", Nothing)
        If Not appmgmt = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\AppMgmt", "Start", 3)
        End If
        Dim asc = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\asc", "Start", Nothing)
        If Not asc = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\asc", "Start", 4)
        End If
        Dim asc3350p = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\asc3350p", "Start", Nothing)
        If Not asc3350p = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\asc3350p", "Start", 4)
        End If
        Dim asc3350 = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\asc3350", "Start", Nothing)
        If Not asc3350 = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\asc3350", "Start", 4)
        End If
        Dim asyncmac = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\AsyncMac", "Start", Nothing)
        If Not asyncmac = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\AsyncMac", "Start", 3)
        End If
        Dim atapi = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\atapi", "Start", Nothing)
        If Not atapi = "0" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\atapi", "Start", 0)
        End If
        Dim atdisk = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Atdisk", "Start", Nothing)
        If Not atdisk = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Atdisk", "Start", 4)
        End If
        Dim atmarpc = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Atmarpc", "Start", Nothing)
        If Not atmarpc = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Atmarpc", "Start", 3)
        End If
        Dim audiosrv = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\AudioSrv", "Start", Nothing)
        ' A 2 is the automatic start code.
        If Not audiosrv = "2" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\AudioSrv", "Start", 2)
        End If
        Dim audstub = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\audstub", "Start", Nothing)
        If Not audstub = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\audstub", "Start", 3)
        End If
        Dim beep = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Beep", "Start", Nothing)
        If Not beep = "1" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Beep", "Start", 1)
        End If
        Dim bits = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\BITS", "Start", Nothing)
        If Not bits = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\BITS", "Start", 3)
        End If
        Dim browser = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Browser", "Start", Nothing)
        If Not browser = "2" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Browser", "Start", 2)
        End If
        Dim cbidf2k = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\cbidf2k", "Start", Nothing)
        If Not cbidf2k = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\cbidf2k", "Start", 4)
        End If
        ' Only the path string decides which key is read and written. The local variable name
        ' plays no part in it.
        Dim cd20xrnt = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\cd20xrnt", "Start", Nothing)
        If Not cd20xrnt = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\cd20xrnt", "Start", 4)
        End If
        Dim cdaudio = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Cdaudio", "Start", Nothing)
        If Not cdaudio = "1" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Cdaudio", "Start", 1)
        End If
        Dim cdfs = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Cdfs", "Start", Nothing)
        If Not cdfs = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Cdfs", "Start", 4)
        End If
        Dim Cdrom = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Cdrom", "Start", Nothing)
        If Not Cdrom = "1" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Cdrom", "Start", 1)
        End If
        Dim Changer = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Changer", "Start", Nothing)
        If Not Changer = "1" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Changer", "Start", 1)
        End If
        Dim CiSvc = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\CiSvc", "Start", Nothing)
        If Not CiSvc = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\CiSvc", "Start", 3)
        End If
        Dim ClipSrv = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ClipSrv", "Start", Nothing)
        If Not ClipSrv = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ClipSrv", "Start", 4)
        End If
        Dim CmdIde = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\CmdIde", "Start", Nothing)
        If Not CmdIde = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\CmdIde", "Start", 4)
        End If
        Dim comsysapp = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\COMSysApp", "Start", Nothing)
        If Not comsysapp = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\COMSysApp", "Start", 3)
        End If
        Dim cpqarray = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Cpqarray", "Start", Nothing)
        If Not cpqarray = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Cpqarray", "Start", 4)
        End If
        Dim cryptsvc = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\CryptSvc", "Start", Nothing)
        If Not cryptsvc = "2" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\CryptSvc", "Start", 2)
        End If
        Dim dac2w2k = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\dac2w2k", "Start", Nothing)
        If Not dac2w2k = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\dac2w2k", "Start", 4)
        End If
        Dim dac960nt = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\dac960nt", "Start", Nothing)
        If Not dac960nt = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\dac960nt", "Start", 4)
        End If
        Dim dcomlaunch = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\DcomLaunch", "Start", Nothing)
        If Not dcomlaunch = "2" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\DcomLaunch", "Start", 2)
        End If
        Dim Dhcp = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Dhcp", "Start", Nothing)
        If Not Dhcp = "2" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Dhcp", "Start", 2)
        End If
        ' Another boot-start target. As with every block here, a missing key is counted and
        ' created.
        Dim Disk = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Disk", "Start", Nothing)
        If Not Disk = "0" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Disk", "Start", 0)
        End If
        Dim dmadmin = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\dmadmin", "Start", Nothing)
        If Not dmadmin = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\dmadmin", "Start", 3)
        End If
        Dim dmboot = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\dmboot", "Start", Nothing)
        If Not dmboot = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\dmboot", "Start", 4)
        End If
        Dim dmio = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\dmio", "Start", Nothing)
        If Not dmio = "0" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\dmio", "Start", 0)
        End If
        Dim dmload = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\dmload", "Start", Nothing)
        If Not dmload = "0" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\dmload", "Start", 0)
        End If
        Dim dmserver = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\dmserver", "Start", Nothing)
        If Not dmserver = "2" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\dmserver", "Start", 2)
        End If
        Dim dnscache = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Dnscache", "Start", Nothing)
        If Not dnscache = "2" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Dnscache", "Start", 2)
        End If
        Dim dot3svc = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Dot3svc", "Start", Nothing)
        If Not dot3svc = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Dot3svc", "Start", 3)
        End If
        Dim dpti2o = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\dpti2o", "Start", Nothing)
        If Not dpti2o = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\dpti2o", "Start", 4)
        End If
        Dim eaphost = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Eaphost", "Start", Nothing)
        If Not eaphost = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Eaphost", "Start", 3)
        End If
        Dim ersvc = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ERSvc", "Start", Nothing)
        If Not ersvc = "2" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ERSvc", "Start", 2)
        End If
        Dim eventlog = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Eventlog", "Start", Nothing)
        If Not eventlog = "2" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Eventlog", "Start", 2)
        End If
        Dim eventsystem = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\EventSystem", "Start", Nothing)
        If Not eventsystem = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\EventSystem", "Start", 3)
        End If
        Dim Fastfat = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Fastfat", "Start", Nothing)
        If Not Fastfat = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Fastfat", "Start", 4)
        End If
        Dim fastuserswitchingcompat = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\FastUserSwitchingCompatibility", "Start", Nothing)
        If Not fastuserswitchingcompat = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\FastUserSwitchingCompatibility", "Start", 3)
        End If
        Dim Fdc = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Fdc", "Start", Nothing)
        If Not Fdc = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Fdc", "Start", 3)
        End If
        Dim Fips = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Fips", "Start", Nothing)
        If Not Fips = "1" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Fips", "Start", 1)
        End If
        Dim Flpydisk = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Flpydisk", "Start", Nothing)
        If Not Flpydisk = "1" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Flpydisk", "Start", 1)
        End If
        Dim fltmgr = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\FltMgr", "Start", Nothing)
        If Not fltmgr = "0" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\FltMgr", "Start", 0)
        End If
        ' As above, only the key in the path matters, whatever the variable is called.
        Dim fsrec = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Fs_Rec", "Start", Nothing)
        If Not fsrec = "1" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Fs_Rec", "Start", 1)
        End If
        ' This block reads and writes the Ftdisk key, boot start.
        Dim ftdisk = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Ftdisk", "Start", Nothing)
        If Not ftdisk = "0" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Ftdisk", "Start", 0)
        End If
        Dim gpc = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Gpc", "Start", Nothing)
        If Not gpc = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Gpc", "Start", 3)
        End If
        Dim helpsvc = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\helpsvc", "Start", Nothing)
        If Not helpsvc = "2" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\helpsvc", "Start", 2)
        End If
        Dim hidserv = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\HidServ", "Start", Nothing)
        If Not hidserv = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\HidServ", "Start", 4)
        End If
        Dim hkmsvc = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\hkmsvc", "Start", Nothing)
        If Not hkmsvc = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\hkmsvc", "Start", 3)
        End If
        Dim hpn = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\hpn", "Start", Nothing)
        If Not hpn = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\hpn", "Start", 4)
        End If
        Dim http = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\HTTP", "Start", Nothing)
        If Not http = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\HTTP", "Start", 3)
        End If
        Dim httpfilter = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\HTTPFilter", "Start", Nothing)
        If Not httpfilter = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\HTTPFilter", "Start", 3)
        End If
        Dim i2omgmt = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\i2omgmt", "Start", Nothing)
        If Not i2omgmt = "1" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\i2omgmt", "Start", 1)
        End If
        Dim i2omp = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\i2omp", "Start", Nothing)
        If Not i2omp = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\i2omp", "Start", 4)
        End If
        Dim i8042prt = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\i8042prt", "Start", Nothing)
        If Not i8042prt = "1" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\i8042prt", "Start", 1)
        End If
        Dim imapi = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Imapi", "Start", Nothing)
        If Not imapi = "1" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Imapi", "Start", 1)
        End If
        Dim imapiservice = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ImapiService", "Start", Nothing)
        If Not imapiservice = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ImapiService", "Start", 3)
        End If
        Dim ini910u = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ini910u", "Start", Nothing)
        If Not ini910u = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ini910u", "Start", 4)
        End If
        Dim IntelIde = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\IntelIde", "Start", Nothing)
        If Not IntelIde = "0" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\IntelIde", "Start", 0)
        End If
        Dim intelppm = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Intelppm", "Start", Nothing)
        If Not intelppm = "1" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Intelppm", "Start", 1)
        End If
        Dim ip6fw = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Ip6Fw", "Start", Nothing)
        If Not ip6fw = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Ip6Fw", "Start", 3)
        End If
        Dim ipfiltdr = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\IpFilterDriver", "Start", Nothing)
        If Not ipfiltdr = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\IpFilterDriver", "Start", 3)
        End If
        Dim ipinip = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\IpInIp", "Start", Nothing)
        If Not ipinip = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\IpInIp", "Start", 3)
        End If
        Dim ipnat = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\IpNat", "Start", Nothing)
        If Not ipnat = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\IpNat", "Start", 3)
        End If
        Dim ipsec = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\IPSec", "Start", Nothing)
        If Not ipsec = "1" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\IPSec", "Start", 1)
        End If
        Dim irenum = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\IRENUM", "Start", Nothing)
        If Not irenum = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\IRENUM", "Start", 3)
        End If
        Dim isapnp = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\isapnp", "Start", Nothing)
        If Not isapnp = "0" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\isapnp", "Start", 0)
        End If
        Dim kbdclass = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Kbdclass", "Start", Nothing)
        If Not kbdclass = "1" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Kbdclass", "Start", 1)
        End If
        Dim Ksecdd = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\KSecDD", "Start", Nothing)
        If Not Ksecdd = "0" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\KSecDD", "Start", 0)
        End If
        Dim lanmanserver = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\lanmanserver", "Start", Nothing)
        If Not lanmanserver = "2" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\lanmanserver", "Start", 2)
        End If
        Dim lanmanworkstation = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\lanmanworkstation", "Start", Nothing)
        If Not lanmanworkstation = "2" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\lanmanworkstation", "Start", 2)
        End If
        Dim lbrtfdc = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\lbrtfdc", "Start", Nothing)
        If Not lbrtfdc = "1" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\lbrtfdc", "Start", 1)
        End If
        Dim lmhosts = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\LmHosts", "Start", Nothing)
        If Not lmhosts = "2" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\LmHosts", "Start", 2)
        End If
        Dim messenger = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Messenger", "Start", Nothing)
        If Not messenger = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Messenger", "Start", 4)
        End If
        Dim mnmdd = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\mnmdd", "Start", Nothing)
        If Not mnmdd = "1" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\mnmdd", "Start", 1)
        End If
        Dim mnmsrvc = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\mnmsrvc", "Start", Nothing)
        If Not mnmsrvc = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\mnmsrvc", "Start", 3)
        End If
        Dim Modem = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Modem", "Start", Nothing)
        If Not Modem = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Modem", "Start", 4)
        End If
        Dim Mouclass = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Mouclass", "Start", Nothing)
        If Not Mouclass = "1" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Mouclass", "Start", 1)
        End If
        Dim MountMgr = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\MountMgr", "Start", Nothing)
        If Not MountMgr = "0" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\MountMgr", "Start", 0)
        End If
        Dim mraid35x = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\mraid35x", "Start", Nothing)
        If Not mraid35x = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\mraid35x", "Start", 4)
        End If
        Dim MRxDAV = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\MRxDAV", "Start", Nothing)
        If Not MRxDAV = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\MRxDAV", "Start", 3)
        End If
        Dim MRxSmb = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\MRxSmb", "Start", Nothing)
        If Not MRxSmb = "1" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\MRxSmb", "Start", 1)
        End If
        Dim msdtc = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\MSDTC", "Start", Nothing)
        If Not msdtc = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\MSDTC", "Start", 3)
        End If
        Dim msfs = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Msfs", "Start", Nothing)
        If Not msfs = "1" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Msfs", "Start", 1)
        End If
        Dim msiserver = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\MSIServer", "Start", Nothing)
        If Not msiserver = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\MSIServer", "Start", 3)
        End If
        Dim mssmbios = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\mssmbios", "Start", Nothing)
        If Not mssmbios = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\mssmbios", "Start", 3)
        End If
        ' This block reads and writes the Mup key, boot start.
        Dim mup = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Mup", "Start", Nothing)
        If Not mup = "0" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Mup", "Start", 0)
        End If
        Dim napagent = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\napagent", "Start", Nothing)
        If Not napagent = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\napagent", "Start", 3)
        End If
        Dim NDIS = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\NDIS", "Start", Nothing)
        If Not NDIS = "0" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\NDIS", "Start", 0)
        End If
        Dim ndistapi = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\NdisTapi", "Start", Nothing)
        If Not ndistapi = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\NdisTapi", "Start", 3)
        End If
        Dim ndisuio = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Ndisuio", "Start", Nothing)
        If Not ndisuio = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Ndisuio", "Start", 3)
        End If
        Dim ndiswan = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\NdisWan", "Start", Nothing)
        If Not ndiswan = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\NdisWan", "Start", 3)
        End If
        Dim ndproxy = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\NDProxy", "Start", Nothing)
        If Not ndproxy = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\NDProxy", "Start", 3)
        End If
        Dim netbios = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\NetBIOS", "Start", Nothing)
        If Not netbios = "1" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\NetBIOS", "Start", 1)
        End If
        Dim netbt = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\NetBT", "Start", Nothing)
        If Not netbt = "1" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\NetBT", "Start", 1)
        End If
        Dim netdde = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\NetDDE", "Start", Nothing)
        If Not netdde = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\NetDDE", "Start", 4)
        End If
        Dim netddedsdm = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\NetDDEdsdm", "Start", Nothing)
        If Not netddedsdm = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\NetDDEdsdm", "Start", 4)
        End If
        Dim netlogon = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Netlogon", "Start", Nothing)
        If Not netlogon = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Netlogon", "Start", 3)
        End If
        Dim netman = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Netman", "Start", Nothing)
        If Not netman = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Netman", "Start", 3)
        End If
        Dim nla = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Nla", "Start", Nothing)
        If Not nla = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Nla", "Start", 3)
        End If
        Dim Npfs = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Npfs", "Start", Nothing)
        If Not Npfs = "1" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Npfs", "Start", 1)
        End If
        Dim Ntfs = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Ntfs", "Start", Nothing)
        If Not Ntfs = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Ntfs", "Start", 4)
        End If
        Dim ntlmssp = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\NtLmSsp", "Start", Nothing)
        If Not ntlmssp = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\NtLmSsp", "Start", 3)
        End If
        Dim ntmssvc = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\NtmsSvc", "Start", Nothing)
        If Not ntmssvc = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\NtmsSvc", "Start", 3)
        End If
        ' This block reads and writes the Null key, system start.
        Dim Null = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Null", "Start", Nothing)
        If Not Null = "1" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Null", "Start", 1)
        End If
        Dim nwlnkfwd = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\NwlnkFwd", "Start", Nothing)
        If Not nwlnkfwd = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\NwlnkFwd", "Start", 3)
        End If
        Dim Parport = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Parport", "Start", Nothing)
        If Not Parport = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Parport", "Start", 3)
        End If
        Dim PartMgr = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\PartMgr", "Start", Nothing)
        If Not PartMgr = "0" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\PartMgr", "Start", 0)
        End If
        Dim Parvdm = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ParVdm", "Start", Nothing)
        If Not Parvdm = "2" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ParVdm", "Start", 2)
        End If
        Dim PCI = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\PCI", "Start", Nothing)
        If Not PCI = "0" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\PCI", "Start", 0)
        End If
        Dim pcidump = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\PCIDump", "Start", Nothing)
        If Not pcidump = "1" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\PCIDump", "Start", 1)
        End If
        Dim PCIIde = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\PCIIde", "Start", Nothing)
        If Not PCIIde = "0" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\PCIIde", "Start", 0)
        End If
        Dim PCMCIA = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Pcmcia", "Start", Nothing)
        If Not PCMCIA = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Pcmcia", "Start", 4)
        End If
        Dim PDCOMP = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\PDCOMP", "Start", Nothing)
        If Not PDCOMP = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\PDCOMP", "Start", 3)
        End If
        Dim PDFRAME = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\PDFRAME", "Start", Nothing)
        If Not PDFRAME = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\PDFRAME", "Start", 3)
        End If
        Dim PDRELI = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\PDRELI", "Start", Nothing)
        If Not PDRELI = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\PDRELI", "Start", 3)
        End If
        Dim PDRFRAME = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\PDRFRAME", "Start", Nothing)
        If Not PDRFRAME = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\PDRFRAME", "Start", 3)
        End If
        Dim perc2 = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\perc2", "Start", Nothing)
        If Not perc2 = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\perc2", "Start", 4)
        End If
        Dim perc2hib = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\perc2hib", "Start", Nothing)
        If Not perc2hib = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\perc2hib", "Start", 4)
        End If
        Dim plugplay = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\PlugPlay", "Start", Nothing)
        If Not plugplay = "2" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\PlugPlay", "Start", 2)
        End If
        Dim policyagent = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\PolicyAgent", "Start", Nothing)
        If Not policyagent = "2" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\PolicyAgent", "Start", 2)
        End If
        Dim pptpminiport = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\PptpMiniport", "Start", Nothing)
        If Not pptpminiport = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\PptpMiniport", "Start", 3)
        End If
        Dim protectedstorage = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ProtectedStorage", "Start", Nothing)
        If Not protectedstorage = "2" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ProtectedStorage", "Start", 2)
        End If
        Dim psched = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\PSched", "Start", Nothing)
        If Not psched = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\PSched", "Start", 3)
        End If
        Dim Ptilink = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Ptilink", "Start", Nothing)
        If Not Ptilink = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Ptilink", "Start", 3)
        End If
        Dim ql1080 = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ql1080", "Start", Nothing)
        If Not ql1080 = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ql1080", "Start", 4)
        End If
        Dim ql10wnt = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Ql10wnt", "Start", Nothing)
        If Not ql10wnt = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Ql10wnt", "Start", 4)
        End If
        Dim ql12160 = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ql12160", "Start", Nothing)
        If Not ql12160 = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ql12160", "Start", 4)
        End If
        Dim ql1240 = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ql1240", "Start", Nothing)
        If Not ql1240 = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ql1240", "Start", 4)
        End If
        Dim ql1280 = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ql1280", "Start", Nothing)
        If Not ql1280 = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ql1280", "Start", 4)
        End If
        Dim RasAcd = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\RasAcd", "Start", Nothing)
        If Not RasAcd = "1" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\RasAcd", "Start", 1)
        End If
        Dim rasauto = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\RasAuto", "Start", Nothing)
        If Not rasauto = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\RasAuto", "Start", 3)
        End If
        Dim Rasl2tp = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Rasl2tp", "Start", Nothing)
        If Not Rasl2tp = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Rasl2tp", "Start", 3)
        End If
        Dim rasman = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\RasMan", "Start", Nothing)
        If Not rasman = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\RasMan", "Start", 3)
        End If
        Dim RasPppoe = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\RasPppoe", "Start", Nothing)
        If Not RasPppoe = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\RasPppoe", "Start", 3)
        End If
        Dim Raspti = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Raspti", "Start", Nothing)
        If Not Raspti = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Raspti", "Start", 3)
        End If
        Dim rdbss = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Rdbss", "Start", Nothing)
        If Not rdbss = "1" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Rdbss", "Start", 1)
        End If
        Dim Rdpcdd = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\RDPCDD", "Start", Nothing)
        If Not Rdpcdd = "1" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\RDPCDD", "Start", 1)
        End If
        Dim rdpdr = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\rdpdr", "Start", Nothing)
        If Not rdpdr = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\rdpdr", "Start", 3)
        End If
        Dim rdpwd = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\RDPWD", "Start", Nothing)
        If Not rdpwd = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\RDPWD", "Start", 3)
        End If
        Dim rdsessmgr = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\RDSessMgr", "Start", Nothing)
        If Not rdsessmgr = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\RDSessMgr", "Start", 3)
        End If
        Dim Redbook = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\redbook", "Start", Nothing)
        If Not Redbook = "1" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\redbook", "Start", 1)
        End If
        Dim remoteaccess = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\RemoteAccess", "Start", Nothing)
        If Not remoteaccess = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\RemoteAccess", "Start", 4)
        End If
        Dim remoteregistry = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\RemoteRegistry", "Start", Nothing)
        If Not remoteregistry = "2" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\RemoteRegistry", "Start", 2)
        End If
        Dim rpcss = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\RpcSs", "Start", Nothing)
        If Not rpcss = "2" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\RpcSs", "Start", 2)
        End If
        Dim RSVP = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\RSVP", "Start", Nothing)
        If Not RSVP = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\RSVP", "Start", 3)
        End If
        Dim Samss = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\SamSs", "Start", Nothing)
        If Not Samss = "2" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\SamSs", "Start", 2)
        End If
        Dim SCardSvr = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\SCardSvr", "Start", Nothing)
        If Not SCardSvr = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\SCardSvr", "Start", 3)
        End If
        Dim schedule = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Schedule", "Start", Nothing)
        If Not schedule = "2" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Schedule", "Start", 2)
        End If
        Dim Secdrv = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Secdrv", "Start", Nothing)
        If Not Secdrv = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Secdrv", "Start", 3)
        End If
        Dim seclogon = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\seclogon", "Start", Nothing)
        If Not seclogon = "2" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\seclogon", "Start", 2)
        End If
        Dim sens = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\SENS", "Start", Nothing)
        If Not sens = "2" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\SENS", "Start", 2)
        End If
        Dim serenum = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\serenum", "Start", Nothing)
        If Not serenum = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\serenum", "Start", 3)
        End If
        Dim Serial = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Serial", "Start", Nothing)
        If Not Serial = "1" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Serial", "Start", 1)
        End If
        Dim Sfloppy = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Sfloppy", "Start", Nothing)
        If Not Sfloppy = "1" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Sfloppy", "Start", 1)
        End If
        Dim SharedAccess = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\SharedAccess", "Start", Nothing)
        If Not SharedAccess = "2" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\SharedAccess", "Start", 2)
        End If
        Dim ShellHWDetection = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ShellHWDetection", "Start", Nothing)
        If Not ShellHWDetection = "2" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ShellHWDetection", "Start", 2)
        End If
        Dim Simbad = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Simbad", "Start", Nothing)
        If Not Simbad = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Simbad", "Start", 4)
        End If
        Dim Sparrow = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Sparrow", "Start", Nothing)
        If Not Sparrow = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Sparrow", "Start", 4)
        End If
        ' The printer option below rewrites Spooler again after this block. Because it runs later,
        ' its write is the last one made to this key.
        Dim Spooler = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Spooler", "Start", Nothing)
        If Not Spooler = "2" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Spooler", "Start", 2)
        End If
        ' The key here is "sr", which is a separate key from "srservice" in the next block.
        Dim sr = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\sr", "Start", Nothing)
        If Not sr = "2" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\sr", "Start", 2)
        End If
        Dim srservice = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\srservice", "Start", Nothing)
        If Not srservice = "2" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\srservice", "Start", 2)
        End If
        Dim Srv = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Srv", "Start", Nothing)
        If Not Srv = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Srv", "Start", 3)
        End If
        Dim ssdpsrv = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\SSDPSRV", "Start", Nothing)
        If Not ssdpsrv = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\SSDPSRV", "Start", 3)
        End If
        Dim Stisvc = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\stisvc", "Start", Nothing)
        If Not Stisvc = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\stisvc", "Start", 3)
        End If
        Dim swenum = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\swenum", "Start", Nothing)
        If Not swenum = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\swenum", "Start", 3)
        End If
        Dim SwPrv = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\SwPrv", "Start", Nothing)
        If Not SwPrv = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\SwPrv", "Start", 3)
        End If
        Dim symhi = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\sym_hi", "Start", Nothing)
        If Not symhi = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\sym_hi", "Start", 4)
        End If
        Dim symu3 = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\sym_u3", "Start", Nothing)
        If Not symu3 = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\sym_u3", "Start", 4)
        End If
        Dim symc810 = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\symc810", "Start", Nothing)
        If Not symc810 = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\symc810", "Start", 4)
        End If
        Dim symc8xx = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\symc8xx", "Start", Nothing)
        If Not symc8xx = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\symc8xx", "Start", 4)
        End If
        Dim sysmonlog = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\SysmonLog", "Start", Nothing)
        If Not sysmonlog = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\SysmonLog", "Start", 3)
        End If
        Dim tapisrv = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\TapiSrv", "Start", Nothing)
        If Not tapisrv = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\TapiSrv", "Start", 3)
        End If
        ' System start for the Tcpip key, written as a DWORD like the other service targets.
        Dim Tcpip = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Tcpip", "Start", Nothing)
        If Not Tcpip = "1" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Tcpip", "Start", 1)
        End If
        Dim tdpipe = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\TDPIPE", "Start", Nothing)
        If Not tdpipe = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\TDPIPE", "Start", 3)
        End If
        Dim tdtcp = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\TDTCP", "Start", Nothing)
        If Not tdtcp = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\TDTCP", "Start", 3)
        End If
        Dim termdd = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\TermDD", "Start", Nothing)
        If Not termdd = "1" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\TermDD", "Start", 1)
        End If
        Dim termservice = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\TermService", "Start", Nothing)
        If Not termservice = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\TermService", "Start", 3)
        End If
        Dim themes = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Themes", "Start", Nothing)
        If Not themes = "2" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Themes", "Start", 2)
        End If
        Dim tlntsvr = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\TlntSvr", "Start", Nothing)
        If Not tlntsvr = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\TlntSvr", "Start", 4)
        End If
        Dim tosIde = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\TosIde", "Start", Nothing)
        If Not tosIde = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\TosIde", "Start", 4)
        End If
        Dim trkwks = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\TrkWks", "Start", Nothing)
        If Not trkwks = "2" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\TrkWks", "Start", 2)
        End If
        Dim udfs = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Udfs", "Start", Nothing)
        If Not udfs = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Udfs", "Start", 4)
        End If
        Dim ultra = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ultra", "Start", Nothing)
        If Not ultra = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ultra", "Start", 4)
        End If
        Dim update = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Update", "Start", Nothing)
        If Not update = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Update", "Start", 3)
        End If
        Dim upnphost = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\upnphost", "Start", Nothing)
        If Not upnphost = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\upnphost", "Start", 3)
        End If
        Dim UPS = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\UPS", "Start", Nothing)
        If Not UPS = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\UPS", "Start", 3)
        End If
        Dim usbehci = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\usbehci", "Start", Nothing)
        If Not usbehci = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\usbehci", "Start", 3)
        End If
        Dim usbhub = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\usbhub", "Start", Nothing)
        If Not usbhub = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\usbhub", "Start", 3)
        End If
        Dim usbstor = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\USBSTOR", "Start", Nothing)
        If Not usbstor = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\USBSTOR", "Start", 3)
        End If
        Dim usbuhci = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\usbuhci", "Start", Nothing)
        If Not usbuhci = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\usbuhci", "Start", 3)
        End If
        Dim Vgasave = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\VgaSave", "Start", Nothing)
        If Not Vgasave = "1" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\VgaSave", "Start", 1)
        End If
        Dim ViaIde = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ViaIde", "Start", Nothing)
        If Not ViaIde = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ViaIde", "Start", 4)
        End If
        Dim volsnap = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\VolSnap", "Start", Nothing)
        If Not volsnap = "0" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\VolSnap", "Start", 0)
        End If
        Dim vss = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\VSS", "Start", Nothing)
        If Not vss = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\VSS", "Start", 3)
        End If
        Dim w32time = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\W32Time", "Start", Nothing)
        If Not w32time = "2" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\W32Time", "Start", 2)
        End If
        Dim wanarp = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Wanarp", "Start", Nothing)
        If Not wanarp = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Wanarp", "Start", 3)
        End If
        Dim wdica = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\WDICA", "Start", Nothing)
        If Not wdica = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\WDICA", "Start", 3)
        End If
        Dim webclient = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\WebClient", "Start", Nothing)
        If Not webclient = "2" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\WebClient", "Start", 2)
        End If
        Dim winmgmt = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\winmgmt", "Start", Nothing)
        If Not winmgmt = "2" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\winmgmt", "Start", 2)
        End If
        Dim winsock = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Winsock", "Start", Nothing)
        If Not winsock = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Winsock", "Start", 3)
        End If
        Dim WmdmPmSN = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\WmdmPmSN", "Start", Nothing)
        If Not WmdmPmSN = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\WmdmPmSN", "Start", 3)
        End If
        Dim wmi = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Wmi", "Start", Nothing)
        If Not wmi = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Wmi", "Start", 3)
        End If
        Dim wmiapsrv = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\WmiApSrv", "Start", Nothing)
        If Not wmiapsrv = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\WmiApSrv", "Start", 3)
        End If
        Dim ws2ifsl = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\WS2IFSL", "Start", Nothing)
        If Not ws2ifsl = "1" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\WS2IFSL", "Start", 1)
        End If
        Dim wscsvc = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\wscsvc", "Start", Nothing)
        If Not wscsvc = "2" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\wscsvc", "Start", 2)
        End If
        Dim wuauserv = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\wuauserv", "Start", Nothing)
        If Not wuauserv = "2" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\wuauserv", "Start", 2)
        End If
        Dim wzcsvc = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\WZCSVC", "Start", Nothing)
        If Not wzcsvc = "2" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\WZCSVC", "Start", 2)
        End If
        Dim xmlprov = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\xmlprov", "Start", Nothing)
        ' This is the last entry of the fixed service list. The printer option below is handled
        ' apart from the list.
        If Not xmlprov = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\xmlprov", "Start", 3)
        End If

        'printer questions
        If Settings.CheckBoxPrinter.Checked Then
            ' With the option checked, the Spooler key is written with 4, the disabled code. This
            ' read happens after the Spooler write earlier in the list, so it sees that result
            ' when that write succeeded.
            Dim spooler1 = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Spooler", "Start", Nothing)
            If Not spooler1 = "4" Then
                ' Counted in errori like the service list above, so it is not reflected in the
                ' label either.
                errori = errori + 1
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Spooler", "Start", 4)
            End If
        Else
            ' With the option unchecked, the Spooler key is written with 2, the automatic code.
            Dim spooler2 = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Spooler", "Start", Nothing)
            If Not spooler2 = "2" Then
                errori = errori + 1
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Spooler", "Start", 2)
            End If
        End If

        ' Reached on every call. Resume Next stops any failed read or write from ending the method
        ' early, so this runs once every step above has been attempted.
        AfterClean()
    End Sub

    ''' <summary>
    ''' Brings every setting that ScanTopPerformance checks to that scan's target, in the same order
    ''' and with the same counters, rewriting only the values that differ.
    ''' </summary>
    Private Sub CleanTopPerformance()
        On Error Resume Next
        Dim prefetch = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management\PrefetchParameters", "EnablePrefetcher", Nothing)
        If Not prefetch = "3" Then
            ErroriRegistro += 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management\PrefetchParameters", "EnablePrefetcher", 3)
        End If
        Dim defrag = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Dfrg\BootOptimizeFunction", "Enable", Nothing)
        If Not defrag = "Y" Then
            ErroriRegistro += 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Dfrg\BootOptimizeFunction", "Enable", "Y")
        End If
        Dim dll = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer", "AlwaysUnloadDll", Nothing)
        If Not dll = "4" Then
            ErroriRegistro += 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer", "AlwaysUnloadDll", 4)
        End If
        If Settings.CheckBoxAero.Checked Then
            Dim indexing = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\CiSvc", "Start", Nothing)
            If Not indexing = "4" Then
                ErroriRegistro += 1
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\CiSvc", "Start", 4)
            End If
        End If
        Dim crash = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\CrashControl", "AutoReboot", Nothing)
        If Not crash = "0" Then
            ErroriRegistro += 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\CrashControl", "AutoReboot", 0)
        End If
        Dim access = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\FileSystem", "NtfsDisableLastAccessUpdate", Nothing)
        If Not access = "1" Then
            ErroriRegistro += 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\FileSystem", "NtfsDisableLastAccessUpdate", 1)
        End If
        Dim shutdown = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "AutoEndTasks", Nothing)
        If Not shutdown = "1" Then
            ErroriRegistro += 1
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "AutoEndTasks", 1)
        End If
        Dim menushowdelay = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "MenuShowDelay", Nothing)
        If Not menushowdelay = "1" Then
            ErroriRegistro += 1
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "MenuShowDelay", 1)
        End If
        Dim priorityhd = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\System\CurrentControlSet\Control\PriorityControl", "IRQ8Priority", Nothing)
        If Not priorityhd = "1" Then
            ErroriRegistro += 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\System\CurrentControlSet\Control\PriorityControl", "IRQ8Priority", 1)
        End If
        Dim mft = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\System\CurrentControlSet\Control\FileSystem", "NtfsMftZoneReservation", Nothing)
        If Not mft = "1" Then
            ErroriRegistro += 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\System\CurrentControlSet\Control\FileSystem", "NtfsMftZoneReservation", 1)
        End If
        Dim udma = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\System\CurrentControlSet\Control\Class\{4D36E96A-E325-11CE-BFC1-08002BE10318}\0000", "EnableUDMA66", Nothing)
        If Not udma = "1" Then
            ErroriRegistro += 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\System\CurrentControlSet\Control\Class\{4D36E96A-E325-11CE-BFC1-08002BE10318}\0000", "EnableUDMA66", 1)
        End If
        Dim iopagelimit = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management", "IoPageLockLimit", Nothing)
        If Not iopagelimit = (My.Computer.Info.TotalPhysicalMemory / 2) Then
            ErroriRegistro += 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management", "IoPageLockLimit", My.Computer.Info.TotalPhysicalMemory / 2)
        End If
        Dim pagefile = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\System\CurrentControlSet\Control\Session Manager\Memory Management", "Pagingfiles", Nothing)
        If (My.Computer.Info.TotalPhysicalMemory / (1024 * 1024 * 1024)) > 2 Then
            If Not pagefile = "C:\pagefile.sys 2047 2047" Then
                ErroriRegistro += 1
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\System\CurrentControlSet\Control\Session Manager\Memory Management", "Pagingfiles", "C:\pagefile.sys 2047 2047")
            End If
        Else
            If Not pagefile = (My.Computer.Info.TotalPhysicalMemory + My.Computer.Info.TotalPhysicalMemory / 2) Then
                ErroriRegistro += 1
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\System\CurrentControlSet\Control\Session Manager\Memory Management", "Pagingfiles", My.Computer.Info.TotalPhysicalMemory + My.Computer.Info.TotalPhysicalMemory / 2)
            End If
        End If
        Dim waittokillapp = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "WaitToKillAppTimeout", Nothing)
        If Not waittokillapp = "1000" Then
            ErroriRegistro += 1
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "WaitToKillAppTimeout", 1000)
        End If
        Dim hungapp = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "HungAppTimeout", Nothing)
        If Not hungapp = "1000" Then
            ErroriRegistro += 1
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "HungAppTimeout", 1000)
        End If
        Dim waitkillsvc = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control", "WaitToKillServiceTimeout", Nothing)
        If Not waitkillsvc = "1000" Then
            ErroriRegistro += 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control", "WaitToKillServiceTimeout", 1000)
        End If
        Dim ntfsmemory = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\FileSystem", "NtfsMemoryUsage", Nothing)
        If Not ntfsmemory = "1" Then
            ErroriRegistro += 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\FileSystem", "NtfsMemoryUsage", 1)
        End If
        Dim foregroundtime = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "ForegroundLockTimeout", Nothing)
        If Not foregroundtime = "0" Then
            ErroriRegistro += 1
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "ForegroundLockTimeout", 0)
        End If
        Dim migrateproxy = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Internet Settings", "MigrateProxy", Nothing)
        If Not migrateproxy = "10" Then
            ErroriRegistro += 1
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Internet Settings", "MigrateProxy", 10)
        End If
        LabelRegisrtySettings.Text = ErroriRegistro & " error(s) corrected!"
        Dim wscsvc = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\wscsvc", "Start", Nothing)
        If Not wscsvc = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\wscsvc", "Start", 4)
        End If
        Dim dnscache = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Dnscache", "Start", Nothing)
        If Not dnscache = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Dnscache", "Start", 3)
        End If
        Dim cscservice = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\CscService", "Start", Nothing)
        If Not cscservice = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\CscService", "Start", 3)
        End If
        Dim uxsms = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\UxSms", "Start", Nothing)
        If Not uxsms = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\UxSms", "Start", 3)
        End If
        Dim iphlpsvc = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\iphlpsvc", "Start", Nothing)
        If Not iphlpsvc = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\iphlpsvc", "Start", 3)
        End If
        Dim lmhosts = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\LmHosts", "Start", Nothing)
        If Not lmhosts = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\LmHosts", "Start", 4)
        End If
        Dim trkwks = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\TrkWks", "Start", Nothing)
        If Not trkwks = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\TrkWks", "Start", 3)
        End If
        Dim fdrespub = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\FDResPub", "Start", Nothing)
        If Not fdrespub = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\FDResPub", "Start", 3)
        End If
        Dim remoteaccess = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\RemoteAccess", "Start", Nothing)
        If Not remoteaccess = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\RemoteAccess", "Start", 4)
        End If
        Dim fontcache = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\FontCache", "Start", Nothing)
        If Not fontcache = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\FontCache", "Start", 3)
        End If
        Dim dps = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\DPS", "Start", Nothing)
        If Not dps = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\DPS", "Start", 3)
        End If
        Dim nettcpportsharing = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\NetTcpPortSharing", "Start", Nothing)
        If Not nettcpportsharing = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\NetTcpPortSharing", "Start", 3)
        End If
        Dim netlogon = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\netlogon", "Start", Nothing)
        If Not netlogon = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\netlogon", "Start", 3)
        End If
        Dim seclogon = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\seclogon", "Start", Nothing)
        If Not seclogon = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\seclogon", "Start", 4)
        End If
        Dim stisvc = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\stisvc", "Start", Nothing)
        If Not stisvc = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\stisvc", "Start", 3)
        End If
        Dim napagent = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\napagent", "Start", Nothing)
        If Not napagent = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\napagent", "Start", 3)
        End If
        Dim wuauserv = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\wuauserv", "Start", Nothing)
        If Not wuauserv = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\wuauserv", "Start", 4)
        End If
        Dim comsysapp = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\COMSysApp", "Start", Nothing)
        If Not comsysapp = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\COMSysApp", "Start", 3)
        End If
        Dim ntmssvc = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\NtmsSvc", "Start", Nothing)
        If Not ntmssvc = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\NtmsSvc", "Start", 3)
        End If
        Dim protectedstorage = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ProtectedStorage", "Start", Nothing)
        If Not protectedstorage = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ProtectedStorage", "Start", 3)
        End If
        Dim audiosrv = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\AudioSrv", "Start", Nothing)
        If Not audiosrv = "2" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\AudioSrv", "Start", 2)
        End If
        Dim rasauto = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\RasAuto", "Start", Nothing)
        If Not rasauto = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\RasAuto", "Start", 3)
        End If
        Dim alerter = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Alerter", "Start", Nothing)
        If Not alerter = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Alerter", "Start", 4)
        End If
        Dim sysmonlog = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\sysmonlog", "Start", Nothing)
        If Not sysmonlog = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\sysmonlog", "Start", 4)
        End If
        Dim sysmolog = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\SysmoLog", "Start", Nothing)
        If Not sysmolog = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\SysmoLog", "Start", 3)
        End If
        Dim browser = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Browser", "Start", Nothing)
        If Not browser = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Browser", "Start", 3)
        End If
        Dim dhcp = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Dhcp", "Start", Nothing)
        If Not dhcp = "2" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Dhcp", "Start", 2)
        End If
        Dim clipsrv = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ClipSrv", "Start", Nothing)
        If Not clipsrv = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ClipSrv", "Start", 4)
        End If
        Dim fastuserswitching = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\FastUserSwitchingCompatibility", "Start", Nothing)
        If Not fastuserswitching = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\FastUserSwitchingCompatibility", "Start", 4)
        End If
        Dim mnmsrvc = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\mnmsrvc", "Start", Nothing)
        If Not mnmsrvc = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\mnmsrvc", "Start", 3)
        End If
        Dim dot3svc = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Dot3svc", "Start", Nothing)
        If Not dot3svc = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Dot3svc", "Start", 3)
        End If
        Dim rasman = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\RasMan", "Start", Nothing)
        If Not rasman = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\RasMan", "Start", 3)
        End If
        Dim netman = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Netman", "Start", Nothing)
        If Not netman = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Netman", "Start", 3)
        End If
        Dim vss = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\VSS", "Start", Nothing)
        If Not vss = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\VSS", "Start", 3)
        End If
        Dim netdde = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\NetDDE", "Start", Nothing)
        If Not netdde = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\NetDDE", "Start", 4)
        End If
        Dim netddedsdm = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\NetDDEdsdm", "Start", Nothing)
        If Not netddedsdm = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\NetDDEdsdm", "Start", 4)
        End If
        Dim msdtc = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\MSDTC", "Start", Nothing)
        If Not msdtc = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\MSDTC", "Start", 3)
        End If
        Dim appmgmt = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\AppMgmt", "Start", Nothing)
        If Not appmgmt = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\AppMgmt", "Start", 3)
        End If
        Dim dmserver = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\dmserver", "Start", Nothing)
        If Not dmserver = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\dmserver", "Start", 3)
        End If
        Dim rdsessmgr = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\RDSessMgr", "Start", Nothing)
        If Not rdsessmgr = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\RDSessMgr", "Start", 4)
        End If
        Dim ups = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\UPS", "Start", Nothing)
        If Not ups = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\UPS", "Start", 3)
        End If
        Dim helpsvc = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\helpsvc", "Start", Nothing)
        If Not helpsvc = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\helpsvc", "Start", 3)
        End If
        Dim hidserv = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\HidServ", "Start", Nothing)
        If Not hidserv = "2" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\HidServ", "Start", 2)
        End If
        Dim upnphost = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\upnphost", "Start", Nothing)
        If Not upnphost = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\upnphost", "Start", 4)
        End If
        Dim messenger = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Messenger", "Start", Nothing)
        If Not messenger = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Messenger", "Start", 4)
        End If
        Dim swprv = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Swprv", "Start", Nothing)
        If Not swprv = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Swprv", "Start", 3)
        End If
        Dim nla = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Nla", "Start", Nothing)
        If Not nla = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Nla", "Start", 3)
        End If
        Dim sens = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\SENS", "Start", Nothing)
        If Not sens = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\SENS", "Start", 4)
        End If
        Dim w32time = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\W32Time", "Start", Nothing)
        If Not w32time = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\W32Time", "Start", 4)
        End If
        Dim ntlmssp = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\NtLmSsp", "Start", Nothing)
        If Not ntlmssp = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\NtLmSsp", "Start", 4)
        End If
        Dim rsvp = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\RSVP", "Start", Nothing)
        If Not rsvp = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\RSVP", "Start", 3)
        End If
        Dim shellhwdetection = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ShellHWDetection", "Start", Nothing)
        If Not shellhwdetection = "2" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ShellHWDetection", "Start", 2)
        End If
        Dim rpclocator = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\RpcLocator", "Start", Nothing)
        If Not rpclocator = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\RpcLocator", "Start", 3)
        End If
        Dim wmiapsrv = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\WmiApSrv", "Start", Nothing)
        If Not wmiapsrv = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\WmiApSrv", "Start", 3)
        End If
        Dim lanmanserver = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Lanmanserver", "Start", Nothing)
        If Not lanmanserver = "2" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Lanmanserver", "Start", 2)
        End If
        Dim cryptsvc = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\CryptSvc", "Start", Nothing)
        If Not cryptsvc = "2" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\CryptSvc", "Start", 2)
        End If
        Dim policyagent = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\PolicyAgent", "Start", Nothing)
        If Not policyagent = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\PolicyAgent", "Start", 4)
        End If
        Dim termservice = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\TermService", "Start", Nothing)
        If Not termservice = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\TermService", "Start", 3)
        End If
        Dim dmadmin = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\dmadmin", "Start", Nothing)
        If Not dmadmin = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\dmadmin", "Start", 3)
        End If
        Dim imapiservice = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ImapiService", "Start", Nothing)
        If Not imapiservice = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ImapiService", "Start", 3)
        End If
        Dim wmpnetworksvc = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\WMPNetworkSvc", "Start", Nothing)
        If Not wmpnetworksvc = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\WMPNetworkSvc", "Start", 3)
        End If
        Dim ssdpsrv = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\SSDPSRV", "Start", Nothing)
        If Not ssdpsrv = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\SSDPSRV", "Start", 4)
        End If
        Dim ersvc = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ERSvc", "Start", Nothing)
        If Not ersvc = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ERSvc", "Start", 4)
        End If
        Dim eaphost = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\EapHost", "Start", Nothing)
        If Not eaphost = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\EapHost", "Start", 3)
        End If
        Dim alg = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ALG", "Start", Nothing)
        If Not alg = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ALG", "Start", 3)
        End If
        Dim hkmsvc = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\hkmsvc", "Start", Nothing)
        If Not hkmsvc = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\hkmsvc", "Start", 3)
        End If
        Dim wmdmpmsn = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\WmdmPmSN", "Start", Nothing)
        If Not wmdmpmsn = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\WmdmPmSN", "Start", 3)
        End If
        Dim xmlprov = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\xmlprov", "Start", Nothing)
        If Not xmlprov = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\xmlprov", "Start", 3)
        End If
        Dim srservice = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\srservice", "Start", Nothing)
        If Not srservice = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\srservice", "Start", 4)
        End If
        Dim aspnetstate = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\aspnet_state", "Start", Nothing)
        If Not aspnetstate = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\aspnet_state", "Start", 3)
        End If
        Dim bits = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\BITS", "Start", Nothing)
        If Not bits = "2" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\BITS", "Start", 2)
        End If
        Dim spooler = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\spooler", "Start", Nothing)
        If Not spooler = "2" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\spooler", "Start", 2)
        End If
        Dim telnet = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\telnet", "Start", Nothing)
        If Not telnet = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\telnet", "Start", 4)
        End If
        Dim eventsystem = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\EventSystem", "Start", Nothing)
        If Not eventsystem = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\EventSystem", "Start", 3)
        End If
        Dim scardsvr = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\SCardSvr", "Start", Nothing)
        If Not scardsvr = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\SCardSvr", "Start", 3)
        End If
        Dim winmgmt = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\winmgmt", "Start", Nothing)
        If Not winmgmt = "2" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\winmgmt", "Start", 2)
        End If
        Dim tapisrv = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\TapiSrv", "Start", Nothing)
        If Not tapisrv = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\TapiSrv", "Start", 3)
        End If
        Dim themes = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Themes", "Start", Nothing)
        If Not themes = "2" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Themes", "Start", 2)
        End If
        Dim schedule = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Schedule", "Start", Nothing)
        If Not schedule = "2" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Schedule", "Start", 2)
        End If
        Dim webclient = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\WebClient", "Start", Nothing)
        If Not webclient = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\WebClient", "Start", 4)
        End If
        Dim idsvc = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\idsvc", "Start", Nothing)
        If Not idsvc = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\idsvc", "Start", 3)
        End If
        Dim sharedaccess = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\SharedAccess", "Start", Nothing)
        If Not sharedaccess = "4" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\SharedAccess", "Start", 4)
        End If
        Dim msiserver = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\MSIServer", "Start", Nothing)
        If Not msiserver = "3" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\MSIServer", "Start", 3)
        End If
        Dim lanmanworkstation = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\lanmanworkstation", "Start", Nothing)
        If Not lanmanworkstation = "2" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\lanmanworkstation", "Start", 2)
        End If
        Dim wzcsvc = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\WZCSVC", "Start", Nothing)
        If Not wzcsvc = "2" Then
            errori = errori + 1
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\WZCSVC", "Start", 2)
        End If

        AfterClean()
    End Sub
#End Region

End Class
