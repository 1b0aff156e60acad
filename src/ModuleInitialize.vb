' Holds program-wide state that the other modules read and write: identity, paths, option flags
' and dialog text, most of it given defaults when the module is first used. Initialize sets the
' title and version, builds the dialog title, then calls StartParameterAcquisition to fill the
' execute path fields and flags from the command line. Only after that call does it log those
' values and derive the image data folder. LogOut writes only if "/LogOut" set LogOutFlag during
' parsing, so the log calls must follow the parsing call.
Option Explicit On
Option Strict On

Imports System.Reflection.MethodBase

Module ModuleInitialize
    '-------------------------------------------------------------------------------
    '   モジュール概要   初期設定
    '
    '                           Public Sub Initialize(CallModule As String)
    '
    '                                                       Created  2012/01/13  Fri
    '                           Microsoft Visual Basic 2010 Express Edition
    '-------------------------------------------------------------------------------
    Public HelpMessage As String
    ''' <summary>
    ''' Host name from DNS, resolved once when the module's fields are initialised.
    ''' </summary>
    Public ComputerName As String = System.Net.Dns.GetHostName()
    ''' <summary>
    ''' Nothing if the UserName environment variable is not set.
    ''' </summary>
    Public UserName As String = Environment.GetEnvironmentVariable("UserName")
    ''' <summary>
    ''' Process name without extension plus ".exe", e.g. process App gives App.exe.
    ''' </summary>
    Public ProgramName As String = Process.GetCurrentProcess().ProcessName & ".exe"
    Public ProgramTitle As String = Process.GetCurrentProcess().ProcessName
    Public ProgramVersion As String = ""
    Public DialogTitle As String = ""
    Public DialogTitlePrefix As String = ""
    Public DialogMessage As String = ""
    Public DialogAnswer As Integer = 0
    Public DebugModeFlag As Boolean = False
    Public ExecutePathFileName As String = ""
    Public ExecutePathName As String = ""
    Public ExecuteFileName As String = ""
    Public ExecuteBaseName As String = ""
    ''' <summary>
    ''' Field initialisers run in declaration order, so this uses ProgramTitle's process-name
    ''' default, not the title that Initialize assigns later.
    ''' </summary>
    Public ManualFileName As String = ProgramTitle & "_Manual.pdf"
    Public CommandLineArgumentAll As String = ""
    Public ImageDataPathName As String = ""
    Public Bangou As String = "00"
    Public AdminFlag As Boolean = False
    Public LogOutFlag As Boolean = False
    Public DataOutFlag As Boolean = False
    Public DataReloadFlag As Boolean = False
    Public DisplaySizeNoCheckFlag As Boolean = False
    Public AutoValueRepeatFlag As Boolean = False
    Public StartupCursor As String = ""
    Public StartupPointer As String = ""
    Public DebugoutFlag As Boolean = False

    Public Sub Initialize(CallModule As String)
        Dim ThisMethod As String = GetCurrentMethod.Name

        ''----------------------------------------------------------------------
        '' 定数初期化
        ''----------------------------------------------------------------------
        ProgramTitle = "AsHypoTrochoidGraph"

        '' バージョン情報履歴
        '   ｢2022/12/14 水 19:42:19｣　を　ダブルクリック　→　｢日付と時刻｣　参照、 F4 の順で操作後シグネチャー取得

        ProgramVersion = "Ver 0.00  2022-12-14  Wed  19:42:19"
        ' Each assignment overwrites the one before, so only the last version string is kept.
        ProgramVersion = "Ver 1.27g 2024-06-22  Sat  17:05:19"
        ProgramVersion = "Ver 1.28  2024-06-27  Thu  17:10:19"
        ProgramVersion = "Ver 1.29  2024-06-29  Sat  16:34:19"

        ' Built before parsing so that help and error dialogs shown during parsing carry it; the
        ' first 9 characters of "Ver 1.29  ..." are "Ver 1.29 ", so App.exe gives "App.exe  Ver
        ' 1.29 ".
        DialogTitle = DialogTitlePrefix & ProgramName & "  " & Left(ProgramVersion, 9)

        ' Fills ExecutePathName, ExecuteBaseName and the option flags that the following lines
        ' depend on.
        Call StartParameterAcquisition(ThisMethod)
        Call LogOut(ThisMethod, ThisMethod & "  Line  74   ExecutePathName = '" & ExecutePathName & "'")
        Call LogOut(ThisMethod, ThisMethod & "  Line  75   ExecuteFileName = '" & ExecuteFileName & "'")
        Call LogOut(ThisMethod, ThisMethod & "  Line  76   ExecuteBaseName = '" & ExecuteBaseName & "'")

        Call LogOut(ThisMethod, ThisMethod & "  Line  77       ProgramName = '" & ProgramName & "'")
        Call LogOut(ThisMethod, ThisMethod & "  Line  78      ProgramTitle = '" & ProgramTitle & "'")
        Call LogOut(ThisMethod, ThisMethod & "  Line  79    ProgramVersion = '" & ProgramVersion & "'")

        Call LogOut(ThisMethod, ThisMethod & "  Line  80      ComputerName = '" & ComputerName & "'")
        Call LogOut(ThisMethod, ThisMethod & "  Line  81          UserName = '" & UserName & "'")

        ' With ExecutePathName C:\Tools and ExecuteBaseName App this gives C:\Tools\App_ImageData.
        ImageDataPathName = ExecutePathName & "\" & ExecuteBaseName & "_ImageData"

        Call LogOut(ThisMethod, ThisMethod & "  Line  84  ImageDataPathName = ExecutePathName & '\' & ExecuteBaseName & 'ImageData'")
        Call LogOut(ThisMethod, ThisMethod & "  Line  85  ImageDataPathName = '" & ImageDataPathName & "'")

    End Sub
End Module
