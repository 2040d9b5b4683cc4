' Program-wide state lives here as public module fields that the forms read and write directly;
' for example, frmTabName stores its tab names in Tabname1 to Tabname5. Two helpers sit alongside
' the fields: one checks the platform family and one returns the program folder.
Imports EncodingOperation
Module Module1
    ''' <summary>
    ''' Returns True only for the Win32Windows platform, the Windows 95/98/Me family; NT-based
    ''' systems, Win32S and any other platform all give False.
    ''' </summary>
    Public Function isOldOs() As Boolean
        Select Case System.Environment.OSVersion.Platform
            Case System.PlatformID.Win32Windows
                Return True
            Case System.PlatformID.Win32NT    'windows 2000/xp/vista
                Return False
            Case System.PlatformID.Win32S
                Return False
            Case Else
                Return False
        End Select
    End Function
    ''' <summary>
    ''' The program's folder, ending in a separator.
    ''' </summary>
    Public Function GetAppPath() As String
        ' BaseDirectory is the folder the application domain was loaded from, so the result does
        ' not change with the current working directory.
        Return System.AppDomain.CurrentDomain.BaseDirectory
    End Function
    ''' <summary>
    ''' replaceList, replaceSeparator and meta have the same bound; a VB bound is the last index, so
    ''' each has 100 slots, 0 to 99.
    ''' </summary>
    Public replaceList(99) As String
    Public replaceSeparator(99) As String
    Public meta(99) As Boolean

    Public settingFileName As String = ""
    Public orgFilename As String
    Public newFilename As String
    Public defDrive As String
    Public defDir As String
    Public OrgFn As String
    Public NewFn As String
    ''' <summary>
    ''' caption and message each have 51 slots, 0 to 50.
    ''' </summary>
    Public caption(50) As String
    Public message(50) As String
    Public currentList As Integer
    Public currentTabText As String
    Public Tabname1 As String
    Public Tabname2 As String
    Public Tabname3 As String
    Public Tabname4 As String
    Public Tabname5 As String
    Public currentListPage1 As Integer
    Public currentListPage2 As Integer
    Public currentListPage3 As Integer
    Public currentListPage4 As Integer
    Public currentListPage5 As Integer
    Public currentPage As Integer
    Public clipboardMode As Integer
    Public clipboardText As String
    Public orgClipboardFile As String
    Public newClipboardFile As String
    Public orgTempFile As String
    Public newTempFile As String
    Public textEncoding As EncodingJP
    Public encodeName As String
    Public orgFilename0 As String
    Public newFilename0 As String
    Public startingMode As Integer
    Public maxTextLength As Integer
    Public orgFileNames0 As String
    Public newFileNames0 As String
    Public fileNamesOrgFn0 As String
    Public fileNamesNewFn0 As String
    Public fileNamesNumber As Integer
    Public goodFileNamesNumber As Integer
    Public sameFileNameAnswer As Integer 'see frmmain.vb Private Sub renameFiles
    Public yesToAllFlag As Boolean '同一名がいっぱいある場合に一度の yes で yes to allにする
    ''' <summary>
    ''' The file-name arrays each hold 501 entries, 0 to 500; any index beyond 500 throws
    ''' IndexOutOfRangeException.
    ''' </summary>
    Public fileNames(500) As String
    Public fileNum As Integer
    Public orgFileNames(500) As String
    Public newFileNames(500) As String
    Public fileNamesOrgFn(500) As String
    Public fileNamesNewFn(500) As String
    Public version As String
    Public configFile As String
    Public myDir As String
    Public data As String
    Public list As String
    Public list0 As String
    Public separator As String
    Public newFolderPath As String
End Module
