' Reads a fixed list of Windows registry values and counts how many differ from the values this
' scan expects. It keeps two tallies in fields of Main: ErroriRegistro for tuning entries under
' keys such as Desktop, FileSystem and Memory Management, and errori for the Start value of each
' service under Services. Each check is one GetValue call followed by a not-equal test that adds
' one to its counter, and nothing is written back to the registry. The tuning total is shown in
' LabelRegisrtySettings before the service checks begin, and control then passes to AfterScan once
' both totals are final. One check depends on a box in the Settings form, and two expected values
' are computed from installed physical memory.
Partial Public Class Main
    Inherits Form

#Region "Scanning"
    ''' <summary>
    ''' The method takes no input and returns nothing; its results are the two counter fields, the
    ''' label text and the AfterScan call. Neither counter is reset here, so each total is added to
    ''' whatever the field held on entry.
    ''' </summary>
    Private Sub ScanTopPerformance()
        ' With this in effect, any run-time error skips to the next statement, such as a refused
        ' read of an HKEY_LOCAL_MACHINE key or a comparison that cannot convert its operands. When
        ' an If condition raises the error, the next statement is the increment inside that If. A
        ' check that throws is therefore counted as a deviation and the scan keeps going.
        On Error Resume Next
        ' Registry.GetValue returns Nothing when the key is absent, and also when the value name
        ' is absent because Nothing is passed as the default. If the read itself fails, the error
        ' is skipped and the variable stays Nothing, which the test below then counts.
        Dim valPrefetch As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management\PrefetchParameters", "EnablePrefetcher", Nothing)
        ' The condition parses as (valPrefetch = "3") = False, so it is true whenever the value is
        ' not equal to "3". Because the variable is an Object, the comparison is late bound. A
        ' DWORD comes back as an Integer, and 3 compares equal to "3" after numeric conversion.
        ' Nothing is compared as an empty string, so it never matches and adds one.
        If valPrefetch = "3" = False Then 'Check whether prefetcher is disabled. The default is 3, which is prefetch applications and boot.
            ErroriRegistro += 1
        End If

        ' This uses the same not-equal pattern as above, but the expected value is a letter rather
        ' than a number, so a numeric value can never pass it.
        Dim valDefrag As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Dfrg\BootOptimizeFunction", "Enable", Nothing) 'Default value is Y.
        If valDefrag = "Y" = False Then
            ErroriRegistro += 1
        End If

        ' This is read from the Explorer key; the test below passes only for 4, so a missing value
        ' or any other number adds one.
        Dim valDLL As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer", "AlwaysUnloadDll", Nothing)

        If valDLL = "4" = False Then 'It is supported by Windows 2000, 2003 & XP. This setting allows you to unload DLLs from memory.
            ErroriRegistro += 1
        End If

        ' The indexing check runs only while CheckBoxAero on the default Settings form instance is
        ' ticked. When the box is unticked, this entry can neither add nor fail, and the highest
        ' possible ErroriRegistro gain for the run drops from 19 to 18.
        If My.Forms.Settings.CheckBoxAero.Checked = True Then
            Dim valIndexing As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\CiSvc", "Start", Nothing) 'This setting disables the disk indexing & cataloging service. It is recommended that you disable it if you want better performance and less disk usage.

            If valIndexing = "4" = False Then 'The default for indexing is "2".
                ErroriRegistro += 1
            End If
        End If

        ' A DWORD 0 equals "0" after conversion, but Nothing does not. A machine where AutoReboot
        ' was never written is therefore counted.
        Dim valCrash As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\CrashControl", "AutoReboot", Nothing) '"0" will disable automatic restart after crash.
        If valCrash = "0" = False Then
            ErroriRegistro += 1
        End If

        Dim valAccess As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\FileSystem", "NtfsDisableLastAccessUpdate", Nothing) ' By default, NTFS updates a time stamp for the last access time of files. This process can reduce performance slightly, especially if the NTFS file system contains many small files and folders. If the value is set to 1, NTFS no longer updates this time stamp.
        If valAccess = "1" = False Then 'The default is 0.
            ErroriRegistro += 1
        End If

        ' This is read from HKEY_CURRENT_USER, so the result reflects only the account that runs
        ' the scan, not other users of the machine.
        Dim valShutdown As Object = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "AutoEndTasks", Nothing) 'This setting is not defined by default. It makes Windows automatically shut down processes that do not respond: use values 0 and 1.
        If valShutdown = "1" = False Then
            ErroriRegistro += 1
        End If

        ' Only 1 passes, so a machine left at the 400 mentioned in the comment still adds one.
        Dim valMenuShowDelay As Object = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "MenuShowDelay", Nothing) 'Default value is 400. Different values can slowdown or speed up your windows XP.
        If valMenuShowDelay = "1" = False Then
            ErroriRegistro += 1
        End If

        ' IRQ8Priority is tested like the others: a DWORD 1 passes, while any other number, a
        ' missing value or an absent key adds one.
        Dim valPriorityHD As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\System\CurrentControlSet\Control\PriorityControl", "IRQ8Priority", Nothing)
        If valPriorityHD = "1" = False Then
            ErroriRegistro += 1
        End If

        ' This reads the same FileSystem key as NtfsDisableLastAccessUpdate, but as a separate
        ' GetValue call with its own count.
        Dim valMFT As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\System\CurrentControlSet\Control\FileSystem", "NtfsMftZoneReservation", Nothing)
        If valMFT = "1" = False Then
            ErroriRegistro += 1
        End If

        ' Only the 0000 instance subkey under this device-class GUID is read. Other numbered
        ' instances under the same class are never looked at, so their settings do not affect the
        ' count.
        Dim valUDMA As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\System\CurrentControlSet\Control\Class\{4D36E96A-E325-11CE-BFC1-08002BE10318}\0000", "EnableUDMA66", Nothing)
        If valUDMA = "1" = False Then
            ErroriRegistro += 1
        End If

        Dim valIoPageLimit As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management", "IoPageLockLimit", Nothing) 'The IoPageLockLimit entry determines the number of bytes on a page that can be locked for I/O operations. For the best performance set the page to half your RAM.
        ' TotalPhysicalMemory is a ULong and / yields a Double, so the target is exactly half the
        ' byte count. For example, 1 GB (1073741824 bytes) gives 536870912. The stored value must
        ' equal that number after late-bound conversion, so it has to be written in bytes to pass.
        If valIoPageLimit = (My.Computer.Info.TotalPhysicalMemory / 2) = False Then
            ErroriRegistro += 1
        End If

        ' The value is read once and compared in exactly one of the two branches below, so this
        ' entry adds at most one to ErroriRegistro.
        Dim valPageFile As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\System\CurrentControlSet\Control\Session Manager\Memory Management", "Pagingfiles", Nothing)
        ' Because 1024*1024*1024 is 1073741824, the quotient is installed RAM in GB as a Double.
        ' With 4 GB it is 4, so the fixed text branch is used. With exactly 2 GB it is 2, which is
        ' not greater than 2, so the computed branch applies.
        If (My.Computer.Info.TotalPhysicalMemory / (1024 * 1024 * 1024)) > 2 Then 'If it´s higher than 2 GB then add this...
            If valPageFile = "C:\pagefile.sys 2047 2047" = False Then
                ErroriRegistro += 1
            End If
        Else
            ' The target is RAM plus half of RAM, in bytes. For example, 2 GB (2147483648) gives
            ' 3221225472, and 1 GB gives 1610612736. This branch compares against a number, while
            ' the branch above compares against text.
            If valPageFile = (My.Computer.Info.TotalPhysicalMemory + My.Computer.Info.TotalPhysicalMemory / 2) = False Then
                ErroriRegistro += 1
            End If
        End If

        ' WaitToKillAppTimeout, HungAppTimeout and WaitToKillServiceTimeout all share the same
        ' 1000 target. Any other setting, larger or smaller, adds one each.
        Dim valWaitToKillApp As Object = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "WaitToKillAppTimeout", Nothing)
        If valWaitToKillApp = "1000" = False Then 'This key is used to specify how long Windows waits, after you log off, before terminating all the applications that remain open.
            ErroriRegistro += 1
        End If

        Dim valHungApp As Object = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "HungAppTimeout", Nothing)
        If valHungApp = "1000" = False Then 'This key is used to specify how long Windows waits before prompting you to force a hung application to terminate.
            ErroriRegistro += 1
        End If

        ' Unlike the two Desktop timeouts above, this value is read from HKEY_LOCAL_MACHINE, so it
        ' applies to the whole machine rather than the current user.
        Dim valWaitkillsvc As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control", "WaitToKillServiceTimeout", Nothing)
        If valWaitkillsvc = "1000" = False Then 'This value is similar to TimeOut values but refers to the handling of services upon Shutdown. Decrease the default value for improved shutdowns, but not below 1000  which could actually slow the machine. 
            ErroriRegistro += 1
        End If

        ' NtfsMemoryUsage is the third value this scan reads from the FileSystem key; it passes
        ' only when it equals 1.
        Dim valNTFSMemory As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\FileSystem", "NtfsMemoryUsage", Nothing)
        If valNTFSMemory = "1" = False Then
            ErroriRegistro += 1
        End If

        ' A DWORD 0 passes, while a missing value adds one, as with AutoReboot.
        Dim valForegroundTime As Object = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "ForegroundLockTimeout", Nothing)
        If valForegroundTime = "0" = False Then '"ForegroundLockTimeout" determines the length of time for which processes in the background will be locked out from taking priority the moment they are selected with the mouse
            ErroriRegistro += 1
        End If

        ' A DWORD read back as the Integer 10 matches "10" once converted. If the value is stored
        ' as text, only the same two characters pass.
        Dim valMigrateProxy As Object = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Internet Settings", "MigrateProxy", Nothing)
        If valMigrateProxy = "10" = False Then
            ErroriRegistro += 1
        End If


        ' The label is set after all 19 tuning checks and before any service check, so it shows
        ' ErroriRegistro alone. errori is not displayed here. If this assignment raised an error,
        ' it would be skipped and scanning would continue.
        LabelRegisrtySettings.Text = ErroriRegistro & " error(s) found!"

        ' From here on, each check reads the Start value of one service key and counts into errori
        ' instead. Start uses the standard service codes: 2 automatic, 3 manual, 4 disabled. There
        ' are 85 service checks, each adding at most one, so a run adds between 0 and 85. A
        ' service that is not installed has no key, so GetValue returns Nothing and the service is
        ' counted.
        Dim valWscsvc As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\wscsvc", "Start", Nothing)
        If valWscsvc = "4" = False Then
            errori += 1
        End If

        ' A service expected to be manual (3) fails when it is set to automatic (2) or disabled
        ' (4).
        Dim valDnscache As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Dnscache", "Start", Nothing)
        If valDnscache = "3" = False Then
            errori += 1
        End If

        Dim valCscService As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\CscService", "Start", Nothing)
        If valCscService = "3" = False Then
            errori += 1
        End If

        Dim valUxSms As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\UxSms", "Start", Nothing)
        If valUxSms = "3" = False Then
            errori += 1
        End If

        Dim valIphlpsvc As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\iphlpsvc", "Start", Nothing)
        If valIphlpsvc = "3" = False Then
            errori += 1
        End If

        ' This is the first service expected to be disabled. A setting of manual (3) or automatic
        ' (2) both add one.
        Dim valLmHosts As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\LmHosts", "Start", Nothing)
        If valLmHosts = "4" = False Then
            errori += 1
        End If

        Dim valTrkWks As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\TrkWks", "Start", Nothing)
        If valTrkWks = "3" = False Then
            errori += 1
        End If

        Dim valFDResPub As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\FDResPub", "Start", Nothing)
        If valFDResPub = "3" = False Then
            errori += 1
        End If

        ' A service set to automatic (2) fails this disabled-only test, even though it would pass
        ' a manual check.
        Dim valRemoteAccess As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\RemoteAccess", "Start", Nothing)
        If valRemoteAccess = "4" = False Then
            errori += 1
        End If

        Dim valFontCache As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\FontCache", "Start", Nothing)
        If valFontCache = "3" = False Then
            errori += 1
        End If

        Dim valDPS As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\DPS", "Start", Nothing)
        If valDPS = "3" = False Then
            errori += 1
        End If

        Dim valNetTcpPortSharing As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\NetTcpPortSharing", "Start", Nothing)
        If valNetTcpPortSharing = "3" = False Then
            errori += 1
        End If

        ' This key name is lower case, as written; it is read the same way as the mixed-case names
        ' around it.
        Dim valNetlogon As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\netlogon", "Start", Nothing)
        If valNetlogon = "3" = False Then
            errori += 1
        End If

        Dim valSeclogon As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\seclogon", "Start", Nothing)
        If valSeclogon = "4" = False Then
            errori += 1
        End If

        Dim valStisvc As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\stisvc", "Start", Nothing)
        If valStisvc = "3" = False Then
            errori += 1
        End If

        Dim valNapagent As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\napagent", "Start", Nothing)
        If valNapagent = "3" = False Then
            errori += 1
        End If

        ' This check expects disabled (4), so the service left at its usual automatic or manual
        ' setting adds one.
        Dim valWuauserv As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\wuauserv", "Start", Nothing)
        If valWuauserv = "4" = False Then
            errori += 1
        End If

        Dim valCOMSysApp As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\COMSysApp", "Start", Nothing)
        If valCOMSysApp = "3" = False Then
            errori += 1
        End If

        Dim valNtmsSvc As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\NtmsSvc", "Start", Nothing)
        If valNtmsSvc = "3" = False Then
            errori += 1
        End If

        Dim valProtectedStorage As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ProtectedStorage", "Start", Nothing)
        If valProtectedStorage = "3" = False Then
            errori += 1
        End If

        ' This is the first service that must start automatically (2); manual (3) and disabled (4)
        ' both count here.
        Dim valAudioSrv As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\AudioSrv", "Start", Nothing)
        If valAudioSrv = "2" = False Then
            errori += 1
        End If

        Dim valRasAuto As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\RasAuto", "Start", Nothing)
        If valRasAuto = "3" = False Then
            errori += 1
        End If

        Dim valAlerter As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Alerter", "Start", Nothing)
        If valAlerter = "4" = False Then
            errori += 1
        End If

        ' sysmonlog must be disabled to pass.
        Dim valSysmonlog As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\sysmonlog", "Start", Nothing)
        If valSysmonlog = "4" = False Then
            errori += 1
        End If

        ' SysmoLog is a different key name from sysmonlog above and is held to manual (3), not
        ' disabled. The two checks count separately.
        Dim valSysmoLog As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\SysmoLog", "Start", Nothing)
        If valSysmoLog = "3" = False Then
            errori += 1
        End If

        Dim valBrowser As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Browser", "Start", Nothing)
        If valBrowser = "3" = False Then
            errori += 1
        End If

        ' Dhcp joins AudioSrv in the automatic group. HidServ, ShellHWDetection, Lanmanserver,
        ' CryptSvc, BITS, spooler, winmgmt, Themes, Schedule, lanmanworkstation and WZCSVC below
        ' are held to 2 as well.
        Dim valDhcp As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Dhcp", "Start", Nothing)
        If valDhcp = "2" = False Then
            errori += 1
        End If

        Dim valClipSrv As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ClipSrv", "Start", Nothing)
        If valClipSrv = "4" = False Then
            errori += 1
        End If

        ' The key name here is FastUserSwitchingCompatibility, not the variable name; only that
        ' exact key is read.
        Dim valFastUserSwitching As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\FastUserSwitchingCompatibility", "Start", Nothing)
        If valFastUserSwitching = "4" = False Then
            errori += 1
        End If

        Dim valMnmsrvc As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\mnmsrvc", "Start", Nothing)
        If valMnmsrvc = "3" = False Then
            errori += 1
        End If

        Dim valDot3svc As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Dot3svc", "Start", Nothing)
        If valDot3svc = "3" = False Then
            errori += 1
        End If

        Dim valRasMan As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\RasMan", "Start", Nothing)
        If valRasMan = "3" = False Then
            errori += 1
        End If

        Dim valNetman As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Netman", "Start", Nothing)
        If valNetman = "3" = False Then
            errori += 1
        End If

        Dim valVSS As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\VSS", "Start", Nothing)
        If valVSS = "3" = False Then
            errori += 1
        End If

        ' NetDDE and NetDDEdsdm are separate keys with separate counts, and both must be disabled.
        Dim valNetDDE As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\NetDDE", "Start", Nothing)
        If valNetDDE = "4" = False Then
            errori += 1
        End If

        Dim valNetDDEdsdm As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\NetDDEdsdm", "Start", Nothing)
        If valNetDDEdsdm = "4" = False Then
            errori += 1
        End If

        Dim valMSDTC As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\MSDTC", "Start", Nothing)
        If valMSDTC = "3" = False Then
            errori += 1
        End If

        Dim valAppMgmt As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\AppMgmt", "Start", Nothing)
        If valAppMgmt = "3" = False Then
            errori += 1
        End If

        Dim valDmserver As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\dmserver", "Start", Nothing)
        If valDmserver = "3" = False Then
            errori += 1
        End If

        Dim valRDSessMgr As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\RDSessMgr", "Start", Nothing)
        If valRDSessMgr = "4" = False Then
            errori += 1
        End If

        Dim valUPS As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\UPS", "Start", Nothing)
        If valUPS = "3" = False Then
            errori += 1
        End If

        Dim valHelpsvc As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\helpsvc", "Start", Nothing)
        If valHelpsvc = "3" = False Then
            errori += 1
        End If

        ' This service must start automatically (2), unlike most of its neighbours, which are held
        ' to manual.
        Dim valHidServ As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\HidServ", "Start", Nothing)
        If valHidServ = "2" = False Then
            errori += 1
        End If

        Dim valUpnphost As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\upnphost", "Start", Nothing)
        If valUpnphost = "4" = False Then
            errori += 1
        End If

        Dim valMessenger As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Messenger", "Start", Nothing)
        If valMessenger = "4" = False Then
            errori += 1
        End If

        Dim valSwprv As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Swprv", "Start", Nothing)
        If valSwprv = "3" = False Then
            errori += 1
        End If

        Dim valNla As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Nla", "Start", Nothing)
        If valNla = "3" = False Then
            errori += 1
        End If

        Dim valSENS As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\SENS", "Start", Nothing)
        If valSENS = "4" = False Then
            errori += 1
        End If

        ' This service passes only when disabled (4); the automatic setting (2) adds one.
        Dim valW32Time As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\W32Time", "Start", Nothing)
        If valW32Time = "4" = False Then
            errori += 1
        End If

        Dim valNtLmSsp As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\NtLmSsp", "Start", Nothing)
        If valNtLmSsp = "4" = False Then
            errori += 1
        End If

        Dim valRSVP As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\RSVP", "Start", Nothing)
        If valRSVP = "3" = False Then
            errori += 1
        End If

        Dim valShellHWDetection As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ShellHWDetection", "Start", Nothing)
        If valShellHWDetection = "2" = False Then
            errori += 1
        End If

        Dim valRpcLocator As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\RpcLocator", "Start", Nothing)
        If valRpcLocator = "3" = False Then
            errori += 1
        End If

        Dim valWmiApSrv As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\WmiApSrv", "Start", Nothing)
        If valWmiApSrv = "3" = False Then
            errori += 1
        End If

        ' A server service left on manual (3) fails, because only automatic (2) passes.
        Dim valLanmanserver As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Lanmanserver", "Start", Nothing)
        If valLanmanserver = "2" = False Then
            errori += 1
        End If

        Dim valCryptSvc As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\CryptSvc", "Start", Nothing)
        If valCryptSvc = "2" = False Then
            errori += 1
        End If

        Dim valPolicyAgent As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\PolicyAgent", "Start", Nothing)
        If valPolicyAgent = "4" = False Then
            errori += 1
        End If

        Dim valTermService As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\TermService", "Start", Nothing)
        If valTermService = "3" = False Then
            errori += 1
        End If

        Dim valDmadmin As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\dmadmin", "Start", Nothing)
        If valDmadmin = "3" = False Then
            errori += 1
        End If

        Dim valImapiService As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ImapiService", "Start", Nothing)
        If valImapiService = "3" = False Then
            errori += 1
        End If

        Dim valWMPNetworkSvc As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\WMPNetworkSvc", "Start", Nothing)
        If valWMPNetworkSvc = "3" = False Then
            errori += 1
        End If

        ' SSDPSRV must be disabled, like upnphost above. A manual setting of 3 still adds one.
        Dim valSSDPSRV As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\SSDPSRV", "Start", Nothing)
        If valSSDPSRV = "4" = False Then
            errori += 1
        End If

        Dim valERSvc As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ERSvc", "Start", Nothing)
        If valERSvc = "4" = False Then
            errori += 1
        End If

        Dim valEapHost As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\EapHost", "Start", Nothing)
        If valEapHost = "3" = False Then
            errori += 1
        End If

        Dim valALG As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\ALG", "Start", Nothing)
        If valALG = "3" = False Then
            errori += 1
        End If

        Dim valHkmsvc As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\hkmsvc", "Start", Nothing)
        If valHkmsvc = "3" = False Then
            errori += 1
        End If

        Dim valWmdmPmSN As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\WmdmPmSN", "Start", Nothing)
        If valWmdmPmSN = "3" = False Then
            errori += 1
        End If

        Dim valXmlprov As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\xmlprov", "Start", Nothing)
        If valXmlprov = "3" = False Then
            errori += 1
        End If

        Dim valSrservice As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\srservice", "Start", Nothing)
        If valSrservice = "4" = False Then
            errori += 1
        End If

        ' aspnet_state contains an underscore in its key name; the read uses it exactly as
        ' written.
        Dim valAspnetState As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\aspnet_state", "Start", Nothing)
        If valAspnetState = "3" = False Then
            errori += 1
        End If

        ' BITS and spooler in the next check both require automatic (2).
        Dim valBITS As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\BITS", "Start", Nothing)
        If valBITS = "2" = False Then
            errori += 1
        End If

        Dim valSpooler As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\spooler", "Start", Nothing)
        If valSpooler = "2" = False Then
            errori += 1
        End If

        Dim valTelnet As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\telnet", "Start", Nothing)
        If valTelnet = "4" = False Then
            errori += 1
        End If

        Dim valEventSystem As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\EventSystem", "Start", Nothing)
        If valEventSystem = "3" = False Then
            errori += 1
        End If

        Dim valSCardSvr As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\SCardSvr", "Start", Nothing)
        If valSCardSvr = "3" = False Then
            errori += 1
        End If

        ' winmgmt passes only when its Start value is automatic (2).
        Dim valWinmgmt As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\winmgmt", "Start", Nothing)
        If valWinmgmt = "2" = False Then
            errori += 1
        End If

        Dim valTapiSrv As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\TapiSrv", "Start", Nothing)
        If valTapiSrv = "3" = False Then
            errori += 1
        End If

        Dim valThemes As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Themes", "Start", Nothing)
        If valThemes = "2" = False Then
            errori += 1
        End If

        Dim valSchedule As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\Schedule", "Start", Nothing)
        If valSchedule = "2" = False Then
            errori += 1
        End If

        ' WebClient must be disabled (4); manual (3) is counted.
        Dim valWebClient As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\WebClient", "Start", Nothing)
        If valWebClient = "4" = False Then
            errori += 1
        End If

        Dim valIdsvc As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\idsvc", "Start", Nothing)
        If valIdsvc = "3" = False Then
            errori += 1
        End If

        Dim valSharedAccess As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\SharedAccess", "Start", Nothing)
        If valSharedAccess = "4" = False Then
            errori += 1
        End If

        Dim valMSIServer As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\MSIServer", "Start", Nothing)
        If valMSIServer = "3" = False Then
            errori += 1
        End If

        ' lanmanworkstation and WZCSVC in the next check are the final two automatic (2) checks,
        ' and WZCSVC is the last of the 85.
        Dim valLanmanworkstation As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\lanmanworkstation", "Start", Nothing)
        If valLanmanworkstation = "2" = False Then
            errori += 1
        End If

        Dim valWZCSVC As Object = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\WZCSVC", "Start", Nothing)
        If valWZCSVC = "2" = False Then
            errori += 1
        End If

        ' This is reached after every check, even when reads failed, because errors were skipped.
        ' By then ErroriRegistro is already on the label and errori holds the service total that
        ' AfterScan can use.
        AfterScan()
    End Sub
#End Region 'These functions scan critical stuff in the registry
End Class
