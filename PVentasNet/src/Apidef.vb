' Declares Windows API entry points for reading volume information, shell execution and
' downloading from a URL, and wraps two of them. Vsn returns a drive's volume serial number and
' DownloadFile saves a URL to a local file, reporting success as a Boolean.
Imports Microsoft.Win32

Module Apidef
    Public Declare Function GetVolumeInformation Lib "kernel32" Alias "GetVolumeInformationA" (ByVal lpRootPathName As String, ByVal lpVolumeNameBuffer As String, ByVal nVolumeNameSize As Integer, ByRef lpVolumeSerialNumber As Integer, ByRef lpMaximumComponentLength As Integer, ByRef lpFileSystemFlags As Integer, ByVal lpFileSystemNameBuffer As String, ByVal nFileSystemNameSize As Integer) As Integer
    Public Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hwnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer
    Public Declare Function URLDownloadToFile Lib "urlmon" Alias "URLDownloadToFileA" (ByVal pCaller As Integer, ByVal szURL As String, ByVal szFileName As String, ByVal dwReserved As Integer, ByVal lpfnCB As Integer) As Integer
    Public Const SW_NORMAL As Short = 1
    Public Function Vsn(ByRef Drive As String) As Integer
        Dim lSerialNumber As Integer
        Dim TheVol As String, dummy1 As Integer, dummy2 As Integer, NTFS As String
        Dim Retval As Integer
        ' GetVolumeInformation writes into the strings it is given, so both are pre-filled with
        ' 256 spaces and their lengths passed as the buffer sizes.
        TheVol = Space(256)
        NTFS = Space(256)
        Retval = GetVolumeInformation(Drive, TheVol, Len(TheVol), lSerialNumber, dummy1, dummy2, NTFS, Len(NTFS))
        ' Retval is not checked; if the call fails, lSerialNumber keeps its default 0 and 0 is
        ' returned.
        Vsn = lSerialNumber
    End Function
    Public Function DownloadFile(ByRef URL As String, ByRef LocalFilename As String) As Boolean
        Dim lngRetVal As Integer
        If URL = vbNullString Then
            DownloadFile = False
        Else
            lngRetVal = URLDownloadToFile(0, URL, LocalFilename, 0, 0)
            ' URLDownloadToFile returns 0 on success; any other code leaves the result at its
            ' default False.
            If lngRetVal = 0 Then DownloadFile = True
        End If
    End Function
End Module
