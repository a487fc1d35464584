' Wraps the shell's folder-browse dialog in one call, in either a computer-picking mode or a
' folder-picking mode. BrowseForFolderComputer fills a BrowseInfo record, opens the dialog and
' turns the result into a string. In folder mode, BrowseCallbackProc receives dialog
' notifications: it preselects the start directory from m_CurrentDirectory and mirrors the
' highlighted path as status text. The start directory must therefore be stored in that module
' field before the dialog opens.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Module SharedModule
	Private Declare Function SendMessage& Lib "user32"  Alias "SendMessageA"(ByVal hWnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As String)
	Private Declare Function SHBrowseForFolder& Lib "shell32"  (ByRef lpbi As BrowseInfo)
	Private Declare Function SHGetSpecialFolderLocation&  Lib "shell32.dll" (ByVal hwndOwner&, ByVal nFolder&, ByRef ppidl&)
	Private Declare Function SHGetPathFromIDList&  Lib "shell32" (ByVal pidList As Integer, ByVal lpBuffer As String)
	Private Declare Function lstrcat&  Lib "KERNEL32" Alias "lstrcatA" (ByVal lpString1 As String, ByVal lpString2 As String)

	
	'Constants that Indicate dialog type    0 = File   1 = Protocol  2 = Client  3 = Usage
	Public Const tFile As Short = 0
	Public Const tProtocol As Short = 1
	Public Const tClient As Short = 2
	Public Const tUsage As Short = 3
	
	''' <summary>
	''' Passed by reference to SHBrowseForFolder, so the field order and types must match the
	''' shell's record layout.
	''' </summary>
	Private Structure BrowseInfo
		Dim hwndOwner As Integer
		Dim pIDLRoot As Integer
		Dim pszDisplayName As String
		Dim lpszTitle As String
        Dim ulFlags As Integer
        Dim lParam As Integer
		Dim iImage As Integer
		Dim lpfnCallback As BrowseCallbackDelegate
	End Structure
	
    Public Delegate Function BrowseCallbackDelegate(ByVal hwnd As Integer, ByVal msg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer

	Private Const CSIDL_NETWORK As Short = &H12s
	Private Const BIF_BROWSEINCLUDEFILES As Short = &H4000
	Private Const BIF_BROWSEFORCOMPUTER As Short = &H1000
	Private Const BIF_STATUSTEXT As Integer = &H4
	Private Const BIF_EDITBOX As Short = &H10s
	Private Const BIF_VALIDATE As Short = &H20s
	Private Const MAX_PATH As Short = 260
	Private Const WM_USER As Short = &H400s
	Private Const BFFM_INITIALIZED As Short = 1
	Private Const BFFM_SELCHANGED As Short = 2
	Private Const BFFM_SETSTATUSTEXT As Integer = (WM_USER + 100)
	Private Const BFFM_SETSELECTION As Integer = (WM_USER + 102)
	Private Const BFFM_VALIDATEFAILED As Short = 3
	
	''' <summary>
	''' Holds the start directory between BrowseForFolderComputer and the callback, which gets no
	''' other way to receive it.
	''' </summary>
	Private m_CurrentDirectory As String
	
	Public Function BrowseForFolderComputer(ByRef Owner As System.Windows.Forms.Form, ByRef Title As String, ByRef BrowseType As String, ByRef StartDir As String) As String
		
		Dim lpIDList As Integer 'Variable to receive the Pointer to the IDList
		Dim udtBI As BrowseInfo 'Used to keep the Information
        Dim szPath As String
		
		
		m_CurrentDirectory = StartDir
		' Preallocates a MAX_PATH buffer for the shell to write the display name or path into.
		szPath = Space(MAX_PATH)
		
		With udtBI
			.hwndOwner = Owner.Handle.ToInt32()
			.lpszTitle = Title
			.pszDisplayName = szPath
		End With
		
		
		' Any BrowseType other than the two recognised strings returns "" without showing a
		' dialog.
		If BrowseType = "BrowseComputer" Then
			' Roots the dialog at the network folder so only computers can be chosen.
			Call SHGetSpecialFolderLocation(Owner.Handle.ToInt32(), CSIDL_NETWORK, udtBI.pIDLRoot)
			udtBI.ulFlags = BIF_BROWSEFORCOMPUTER + BIF_VALIDATE
		ElseIf BrowseType = "BrowseFolder" Then 
			udtBI.ulFlags = BIF_STATUSTEXT + BIF_EDITBOX + BIF_VALIDATE
			udtBI.lpfnCallback = GetAddressofFunction(AddressOf BrowseCallbackProc)
		Else
			BrowseForFolderComputer = ""
			Exit Function
		End If
		
		lpIDList = SHBrowseForFolder(udtBI)
		
		If BrowseType = "BrowseComputer" Then
			' In computer mode the result is the display name the dialog wrote back, not a
			' file-system path.
			szPath = udtBI.pszDisplayName
		Else
			
			' A zero ID list means the dialog was cancelled, which returns "".
			If lpIDList Then
				Call SHGetPathFromIDList(lpIDList, szPath)
				' Keeps only the text before the first null character, dropping the unused buffer
				' tail.
				szPath = Split(szPath, vbNullChar)(0)
			Else
				BrowseForFolderComputer = ""
				Exit Function
			End If
			
		End If
		BrowseForFolderComputer = szPath
	End Function
	
    Private Function BrowseCallbackProc(ByVal hWnd As Integer, ByVal uMsg As Integer, ByVal lp As Integer, ByVal pData As Integer) As Integer
        ' Errors are suppressed so none escape while the shell is calling in; the callback always
        ' returns 0.
        On Error Resume Next
        Select Case uMsg
            Case BFFM_INITIALIZED
                ' wParam 1 tells the dialog that lParam is a path string to select.
                Call SendMessage(hWnd, BFFM_SETSELECTION, 1, m_CurrentDirectory)
            Case BFFM_SELCHANGED
                Dim SZ As String
                Dim ret As Integer
                SZ = Space(MAX_PATH)
                ret = SHGetPathFromIDList(lp, SZ)
                ' Status text is updated only when the ID list converted to a path, so virtual
                ' items leave it unchanged.
                If ret = 1 Then
                    Call SendMessage(hWnd, BFFM_SETSTATUSTEXT, 0, SZ)
                End If
            Case Else
        End Select
        BrowseCallbackProc = 0
    End Function

	''' <summary>
	''' Returns the delegate unchanged, giving BrowseInfo a typed callback value.
	''' </summary>
	Private Function GetAddressofFunction(ByRef add As BrowseCallbackDelegate) As BrowseCallbackDelegate
		GetAddressofFunction = add
	End Function
End Module
