''' <summary>
''' Maps a startup-item identifier to a fixed Chinese description of what the item is and whether it
''' may be removed. Its single function runs a chain of If tests from top to bottom and returns the
''' text of the first test that matches, so the order of the tests decides the result where they
''' overlap. Keys are full scheduled-task paths under C:\Windows\System32\Tasks, .job paths under
''' C:\Windows\Tasks, a shortcut file name, or bare entry names. Most tests are exact comparisons
''' and five are prefix checks. The class holds no fields, so each call is independent of any other.
''' </summary>
Public Class Startup

''' <summary>
''' Returns the description for one identifier by testing it against literal keys in turn and
''' returning at the first hit. The caller must pass the key in exactly the form used here: a full
''' path with the C: drive for task files, or the bare name for other entries. A request of Nothing
''' passes the early = tests but throws NullReferenceException at the first StartsWith call, so
''' callers must supply a non-Nothing string.
''' </summary>
Function GetDetails(ByVal request As String) As String
    If request = "C:\Windows\System32\Tasks\Clean System Memory" Then
        Return "允许 CleanMem 定期释放内存。这对于 CleanMem 功能至关重要。"
    End If

    If request = "C:\Windows\System32\Tasks\Scheduled Update for Ask Toolbar" Then
        Return "Ask 工具栏的自动更新。建议删除该工具栏。"
    End If

    If request = "C:\Windows\System32\Tasks\RMSmartUpdate" Then
        Return "Registry Mechanic自动更新检查。"
    End If

    If request = "C:\Windows\System32\Tasks\Microsoft_Hardware_Launch_IPoint_exe" Then
        Return "自动手柄和微软鼠标/键盘硬件相关的启动软件。"
    End If

    If request = "C:\Windows\System32\Tasks\Microsoft_Hardware_Launch_IPoint_exe" Then
        Return "自动手柄和微软鼠标/键盘硬件相关的启动软件。"
    End If

    ' StartsWith matches whole families of task files, for example
    ' "C:\Windows\System32\Tasks\GoogleUpdateTaskMachineCore" fails every equality above and
    ' returns the Google update text here. StartsWith with a single string argument is
    ' case-sensitive, so a lower-case path does not match.
    If request.StartsWith("C:\Windows\System32\Tasks\GoogleUpdate") Then
        Return "谷歌更新组件。可以安全地删除。"
    End If

    ' Any System32 task whose name begins with AdobeAAM, whatever follows, gets the Adobe updater
    ' text.
    If request.StartsWith("C:\Windows\System32\Tasks\AdobeAAM") Then
        Return "Adobe 更新程序的组件。可以安全地删除。"
    End If

    If request = "C:\Windows\System32\Tasks\Microsoft_Hardware_Launch_IPoint_exe" Then
        Return "自动手柄和微软鼠标/键盘硬件相关的启动软件。"
    End If

    ' This key is a file name with no directory, so a caller passing the shortcut's full path
    ' would fall through to the unknown-item text.
    If request = "Dropbox.lnk" Then
        Return "开始同步您的Dropbox文件夹中的文件的服务。"
    End If

    ' Repeats the AdobeAAM prefix rule for the older Windows\Tasks folder, where task files carry
    ' a .job extension.
    If request.StartsWith("C:\Windows\Tasks\AdobeAAM") Then
        Return "Adobe 更新程序的组件。可以安全地删除。"
    End If

    ' Both at1.job and at2.job map to the same text, which warns that the file is usually linked
    ' to a trojan and should be deleted.
    If request = "C:\Windows\Tasks\at1.job" Then
        Return "该文件通常与木马有关，应该删除。"
    End If

    If request = "C:\Windows\Tasks\GlaryInitialize.job" Then
        Return "Glary Utilitie软件的开机启动。建议去除。"
    End If

    If request = "C:\Windows\Tasks\AppleSoftwareUpdate.job" Then
        Return "Apple软件的自动更新。可以安全地删除。"
    End If

    If request = "C:\Windows\Tasks\at2.job" Then
        Return "该文件通常与木马有关，应该删除。"
    End If

    ' Defraggler tasks are matched one drive letter at a time, so only volumes C, E, F and G are
    ' recognised, and a task for drive D returns the unknown-item text.
    If request = "C:\Windows\Tasks\Defraggler Volume C Task.job" Then
        Return "你的硬盘驱动器计划任务，磁盘碎片整理功能设置。"
    End If

    If request = "C:\Windows\Tasks\Defraggler Volume E Task.job" Then
        Return "你的硬盘驱动器计划任务，磁盘碎片整理功能设置。"
    End If

    If request = "C:\Windows\Tasks\Defraggler Volume F Task.job" Then
        Return "你的硬盘驱动器计划任务，磁盘碎片整理功能设置。"
    End If

    If request = "C:\Windows\Tasks\Defraggler Volume G Task.job" Then
        Return "你的硬盘驱动器计划任务，磁盘碎片整理功能设置。"
    End If

    If request = "C:\Windows\Tasks\Google Software Updater.job" Then
        Return "谷歌更新组件。可以安全地删除。"
    End If

    If request = "C:\Windows\Tasks\GoogleUpdateTaskMachineUA.job" Then
        Return "谷歌更新组件。可以安全地删除。"
    End If

    If request = "C:\Windows\Tasks\GoogleUpdateTaskMachineCore.job" Then
        Return "谷歌更新组件。可以安全地删除。"
    End If

    If request = "C:\Windows\Tasks\Google Software Updater.job" Then
        Return "谷歌更新组件。可以安全地删除。"
    End If

    ' This prefix check comes after the exact MachineUA and MachineCore tests. Those names do not
    ' start with GoogleUpdateTaskUser, so the two groups do not overlap. For example,
    ' "C:\Windows\Tasks\GoogleUpdateTaskUserX.job" returns the Chrome text, while
    ' "...GoogleUpdateTaskMachineCore.job" is answered earlier.
    If request.StartsWith("C:\Windows\Tasks\GoogleUpdateTaskUser") Then
        Return "用于保持最新的谷歌浏览器。"
    End If

    If request.StartsWith("C:\Windows\Tasks\RockmeltUpdateTaskUser") Then
        Return "用于保持最新的 Rockmelt。"
    End If

    ' From here on, keys are entry names rather than paths, so they are compared as whole names
    ' only.
    If request = "Trend Micro Client Framework" Then
        Return "趋势科技安全2010钛金版和其他趋势科技反病毒和防火墙产品开机后台启动。不要删除。"
    End If

    If request = "Trend Micro Titanium" Then
        Return "趋势科技安全2010钛金版和其他趋势科技反病毒和防火墙产品开机后台启动。不要删除。"
    End If

    If request = "Adobe ARM" Then
        Return "Adobe产品如Reader和Flash更新管理。可以安全地删除。"
    End If

    If request = "alcmtr" Then
        Return "Realtek音频驱动程序的组成部分。Realtek用于收集有关客户的数据。可以安全地删除。"
    End If

    If request = "RTHDVCPL" Then
        Return "Realtek音频驱动程序的组成部分。Realtek用于收集有关客户的数据。可以安全地删除。"
    End If

    If request = "Google Quick Search Box" Then
        Return "添加一个谷歌搜索 ""小工具"" 到Windows的任务栏。可以安全地删除。"
    End If

    If request = "uTorrent" Then
        Return "热门的BitTorrent客户端，可以安全地删除，以提高性能和降低互联网带宽的使用。"
    End If

    If request = "QuickTime Task" Then
        Return "苹果QuickTime的开机启动检查更新，并允许快速装载。建议删除。"
    End If

    If request = "SUPERAntiSpyware" Then
        Return "SuperAntiSpyware反木马开机运行。用户自行选择，可以安全地删除。"
    End If

    If request = "BitTorrent" Then
        Return "热门的BitTorrent客户端，可以安全地删除，以提高性能和降低互联网带宽的使用。"
    End If

    ' The text for this entry advises deleting it at once and scanning the computer for viruses,
    ' unlike the plain "may be removed" advice of most entries.
    If request = "iexpl0re.exe" Then
        Return "RBOT-SD蠕虫相关 - 立即删除，并为计算机病毒扫描。"
    End If

    If request = "Services.dll" Then
        Return "可能是某种计算机蠕虫病毒。建议您删除它 - 扫描系统。"
    End If

    If request = "ISUSPM" Then
        Return "InstallShield的更新服务计划任务。可以安全地删除。"
    End If

    If request = "igfxtray" Then
        Return "英特尔提供的显卡芯片组控制面板设置。可以安全地删除。"
    End If

    If request = "igfxpers" Then
        Return "英特尔提供的显卡芯片组控制面板设置。可以安全地删除。"
    End If

    If request = "persistence" Then
        Return "英特尔提供的显卡芯片组控制面板设置。可以安全地删除。"
    End If

    If request = "ADGJdet" Then
        Return "耳机自动检测。安全地删除。"
    End If

    If request = "Adobe Gamma Loader" Then
        Return "设计人员使用的校准显示器的颜色软件。普通用户可以删除。"
    End If

    If request = "Adobe Reader Speed Launch" Then
        Return "使Adobe Reader更快的载入。不需要，删除可以提高系统的启动速度。"
    End If

    If request = "Adobe SpeedLaunch" Then
        Return "快速载入Adobe产品。可以安全地删除。"
    End If

    If request = "Activation" Then
        Return "Microsoft产品激活。不需要激活可以删除。"
    End If

    If request = "Aim" Then
        Return "AIM信使的开机启动自动运行。不需要。"
    End If

    If request = "atiptaxx" Then
        Return "内置音频控制器 - 不需要可以安全地删除。"
    End If


    If request = "Cmaudio" Then
        Return "内置音频控制器 - 不需要可以安全地删除。"
    End If


    If request = "CTDVDDet" Then
        Return "某些DVD软件自动播放检测 - 不需要。"
    End If

    If request = "ctfmon.exe" Then
        Return "其他语言的Office XP输入驱动程序 - 通常不需要可以被删除。"
    End If

    If request = "CTHELPER" Then
        Return "创新驱动插件管理器 - 不需要。"
    End If

    ' The expected key joins the program name and a label with a hyphen, so only that exact
    ' combined string matches.
    If request = "jusched-Java Quick Start" Then
        Return "自动启动某些Java组件 - 无要求！"
    End If

    If request = "UfSeAgnt.exe" Then
        Return "趋势科技网络安全组件。尽量不删除。"
    End If

    If request = "CTsysVol" Then
        Return "创新声卡音量控制。可以安全删除。"
    End If

    If request = "CTsysVol" Then
        Return "创新声卡音量控制。可以安全删除。"
    End If

    If request = "Malwarebytes' Anti-Malware" Then
        Return "启动Windows时用于设置Malwarebytes反恶意软件的实时保护模块。"
    End If

    If request = "avast5" Then
        Return "Avast推出的保护您的计算机防病毒软件。avast已经安装不要删除。"
    End If

    If request = "SunJavaUpdateSched" Then
        Return "Java运行环境开机启动检查更新。可以安全地删除。"
    End If

    If request = "Google Update" Then
        Return "谷歌软件及浏览器等开机启动的更新。"
    End If

    If request = "IntelliPoint" Then
        Return "微软提供的标准鼠标/键盘软件，使其有更多的功能。"
    End If

    If request = "itype" Then
        Return "微软提供的标准鼠标/键盘软件，使其有更多的功能。"
    End If

    If request = "Flock Update" Then
        Return "Flock网页浏览器的后台自动更新。"
    End If

    If request = "iTunesHelper" Then
        Return "某些iTunes加载的内存组件，以减少iTunes的载入时间。建议去除。"
    End If

    If request = "SSDMonitor" Then
        Return "PCTools 软件如Registry Mechanic或Spyware doctor来监控您的系统。"
    End If

    If request = "InternodeUsage" Then
        Return "节间客户提供每月的互联网使用信息。可以安全地删除。"
    End If

    If request = "CCEnhancer" Then
        Return "系统启动时下载最新的 CCleaner 定义。可以安全地删除。"
    End If

    If request = "mspy2002" Then
        Return "微软Internet浏览器翻译日文/中文文本输入信息的编辑器。不需要请删除。"
    End If

    If request = "StartCCC" Then
        Return "用于管理图形配置 AMD 催化剂控制中心。可以安全地删除。"
    End If

    If request = "Sidebar" Then
        Return "在Windows桌面上启动时加载的附加工具栏应用程序和小工具。"
    End If

    If request = "LchDrvKey" Then
        Return "Genius品牌键盘提供的额外地附加功能键和设置支持。建议不删除。"
    End If

    If request = "MSC" Then
        Return "微软推出的安全基础组件。不要删除。"
    End If

    If request = "KiesHelper" Then
        Return "三星设备的固件相关内容。 可以安全地删除。"
    End If

    If request = "KiesTrayAgent" Then
        Return "三星设备的固件相关内容。 可以安全地删除。"
    End If

    If request = "NUSB3MON" Then
        Return "Nec 提供的有关 USB 3.0 的驱动程序。 可以安全地删除。"
    End If

    If request = "msnmsgr" Then
        Return "Windows Live Messenger 启动项。 可以安全地删除。"
    End If

    If request = "Everything" Then
        Return "Everything 桌面文件搜索引擎启动项。 可以安全地删除。"
    End If

    If request = "MGSysCtrl" Then
        Return "微星 快捷键控制面板。 可以安全地删除。"
    End If

    If request = "cFosSpeed" Then
        Return "互联网加速器 cFosSpeed 相关内容。 可以安全地删除。"
    End If

    If request = "Xvid" Then
        Return "XviD视频编解码器的自动更新。 可以安全地删除。"
    End If

    If request = "NokiaOviSuite2" Then
        Return "诺基亚手机固件相关内容。可以安全地删除。"
    End If

    If request = "PowerArchiver Tray" Then
        Return "PowerArchiver 文件压缩软件启动项。可以安全地删除。"
    End If

    If request = "LightScribe Control Panel" Then
        Return "提供通过系统托盘 LightScribe 的设置访问。 可以安全地删除。"
    End If

    ' Any request that matches no test gets this fixed "unknown item" text, including an empty
    ' string. Callers therefore always receive a non-empty result for non-Nothing input.
    Return "未知的项目。"
End Function

End Class
