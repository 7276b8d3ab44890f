Imports System.Runtime.InteropServices
Imports System.Security.Cryptography
Imports System.Text
Imports System.ComponentModel
Imports System.IO


''' <summary>
''' ErrorsLogs is shared by every mapping call in the process.
''' </summary>
Module Module1

    'Error Logs
    Public ErrorsLogs As String

    'Struct pour l'ouverture des droits
    Public Structure NETRESOURCE
        ''' <summary>
        ''' Field order and types must match the Win32 NETRESOURCE layout; reordering them breaks
        ''' the marshalled call.
        ''' </summary>
        Public dwScope As UInteger
        Public dwType As UInteger
        Public dwDisplayType As UInteger
        Public dwUsage As UInteger
        ''' <summary>
        ''' LPWStr matches the Unicode (W) entry points declared below.
        ''' </summary>
        <MarshalAs(UnmanagedType.LPWStr)> Public lpLocalName As String
        <MarshalAs(UnmanagedType.LPWStr)> Public lpRemoteName As String
        <MarshalAs(UnmanagedType.LPWStr)> Public lpComment As String
        <MarshalAs(UnmanagedType.LPWStr)> Public lpProvider As String
    End Structure

    'Declaration pour l'ouverture des droits (imprimante) voici les declarations
    Public Declare Unicode Function WNetAddConnection2 Lib "mpr.dll" Alias "WNetAddConnection2W" (ByRef lpNetResource As NETRESOURCE,
    ByVal lpPassword As String, ByVal lpUserName As String, ByVal dwFlags As UInteger) As UInteger

    ''' <summary>
    ''' The last argument forces the disconnect even with open files.
    ''' </summary>
    Public Declare Unicode Function WNetCancelConnection2 Lib "mpr.dll" Alias "WNetCancelConnection2W" (ByVal lpName As String,
        ByVal dwFlags As UInteger, ByVal fForce As Boolean) As UInteger

    'Constants for Win32 API
    Public Const NO_ERROR As UInteger = 0

    Public Const RESOURCETYPE_DISK As UInteger = 1

    Public Const CONNECT_UPDATE_PROFILE As UInteger = 1

    'Test d'utilisation de NET.EXE
    Public Sub MapDrive(DriveLetter As String,
       UNCPath As String, strUsername As String, strPassword As String)
        ' first thing we do in a sub is to create a new string
        ' variable which represents the AppData folder in which
        ' the config file will be located
        Dim objDataPath As String

        ' now, the following line will break down like so:
        ' Assign the value of the objDataPath variable to
        ' .NET's Environment.GetFolderPath Method
        ' As this returns a string, the value to be passed is First
        ' The argument passed into the Method is another Enumeration
        ' found in the Environment.SpecialFolder class that points
        ' to the 'ApplicationData' folder
        ' As the Method returns a string, and the objDataPath Variable
        ' Expects a string, all should be well 
        objDataPath = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
        'sample result: C:\Users\USER\AppData\Roaming

        ' Create a new process.
        Dim objMap As New Process()

        ' Pipe the standard error.
        objMap.StartInfo.RedirectStandardError = True

        ' Set the encoding of standard error to that used by the user's
        ' console. (850 is one of them, find the one that works for you.)
        objMap.StartInfo.StandardErrorEncoding = System.Text.Encoding.GetEncoding(850)

        ' Execute the net.exe application.
        objMap.StartInfo.FileName = "net.exe"

        ' Disable the OS shell.
        objMap.StartInfo.UseShellExecute = False
        ' Exact, case-sensitive match on the combo text; every other value, including an empty
        ' one, takes the branch that sends the brivitec domain account and password.
        If Form1.ComboBoxType.Text = "Ordinateur SOLROZO" Then
            ' Blocks the calling thread for one second before each mapping.
            System.Threading.Thread.Sleep(1000)
            objMap.StartInfo.Arguments = " use " & DriveLetter & ": " & UNCPath & " /persistent:no"
        Else
            System.Threading.Thread.Sleep(1000)
            ' The password is wrapped in double quotes so that a password with spaces stays one
            ' argument.
            objMap.StartInfo.Arguments = " use " & DriveLetter & ": " & UNCPath & "  /persistent:no /USER:brivitec\" & strUsername & " """ & strPassword & """"
        End If

        objMap.StartInfo.CreateNoWindow = False

        ' Execute the process.
        objMap.Start()

        ' Wait for the application to exit.
        objMap.WaitForExit()

        ' If the exit code is greater than 0, there was a problem.
        If objMap.ExitCode > 0 Then

            ' Retrieve the error from the reader, and output it.
            Dim sr As StreamReader = objMap.StandardError

            ' ErrorsLogs starts as Nothing, which VB concatenation treats as empty; messages
            ' accumulate for the whole session and are never cleared here.
            ErrorsLogs += "Erreur lors de la connexion : " & sr.ReadToEnd()

        End If
        objMap.Dispose()

    End Sub

    Public Sub MapDrive2(DriveLetter As String, UNCPath As String, strUsername As String, strPassword As String)
        ' first thing we do in a sub is to create a new string
        ' variable which represents the AppData folder in which
        ' the config file will be located
        Dim objDataPath As String

        ' now, the following line will break down like so:
        ' Assign the value of the objDataPath variable to
        ' .NET's Environment.GetFolderPath Method
        ' As this returns a string, the value to be passed is First
        ' The argument passed into the Method is another Enumeration
        ' found in the Environment.SpecialFolder class that points
        ' to the 'ApplicationData' folder
        ' As the Method returns a string, and the objDataPath Variable
        ' Expects a string, all should be well 
        objDataPath = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
        'sample result: C:\Users\USER\AppData\Roaming

        Dim strCmd = ("cmdkey /add:intra.school.example /user:nom_utilisateur /pass test")

        ' Create a new process.
        Dim objMap As New Process()

        ' Pipe the standard error.
        objMap.StartInfo.RedirectStandardError = True
        objMap.StartInfo.UseShellExecute = False

        ' Execute the powershell.exe application.
        objMap.StartInfo.FileName = "powershell.exe"

        objMap.StartInfo.Arguments = strCmd
        objMap.StartInfo.CreateNoWindow = False


        ' Execute the process.
        objMap.Start()

        ' Wait for the application to exit.
        objMap.WaitForExit()

        ' If the exit code is greater than 0, there was a problem.
        If objMap.ExitCode > 0 Then

            ' Retrieve the error from the reader, and output it.
            Dim sr As StreamReader = objMap.StandardError

            ErrorsLogs += "Erreur lors de la connexion : " & sr.ReadToEnd()

        End If
        objMap.Dispose()
    End Sub

    Public Function WNetAddConnection2b(ByRef lpNetResource As _
                                        NETRESOURCE, <[In], MarshalAs(UnmanagedType.LPWStr)> ByVal lpPassword As String,
                                        <[In], MarshalAs(UnmanagedType.LPWStr)> ByVal lpUserName As String,
                                        ByVal dwFlags As UInt32) As UInt32
    End Function

    Public Sub MapDrive3(DriveLetter As String, UNCPath As String, ByVal strUsername As String, ByVal strPassword As String, ByVal blnPersist As Boolean)

        Dim objDataPath As String

        ' now, the following line will break down like so:
        ' Assign the value of the objDataPath variable to
        ' .NET's Environment.GetFolderPath Method
        ' As this returns a string, the value to be passed is First
        ' The argument passed into the Method is another Enumeration
        ' found in the Environment.SpecialFolder class that points
        ' to the 'ApplicationData' folder
        ' As the Method returns a string, and the objDataPath Variable
        ' Expects a string, all should be well 
        objDataPath = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
        'sample result: C:\Users\USER\AppData\Roaming

        Dim objNR As NETRESOURCE

        ' Unset fields stay zero or Nothing; a Nothing lpProvider lets Windows pick the network
        ' provider.
        objNR = New NETRESOURCE
        objNR.dwType = RESOURCETYPE_DISK
        ' DriveLetter must be the bare letter; "Z" becomes "Z:".
        objNR.lpLocalName = DriveLetter & ":"
        objNR.lpRemoteName = UNCPath

        ' The passed credentials are discarded, so WNetAddConnection2 always connects with the
        ' signed-in user's own credentials.
        strPassword = Nothing
        strUsername = Nothing

        ' CONNECT_UPDATE_PROFILE makes Windows restore the mapping at next logon; zero keeps it
        ' for this session only.
        Dim intFlags As UInt32 = 0
        If blnPersist = True Then
            intFlags = CONNECT_UPDATE_PROFILE
        End If

        ' connect the drives
        Dim intReturn As UInt32 = WNetAddConnection2(objNR,
           strPassword, strUsername, intFlags)

        ' Win32Exception turns the returned code into the matching system message text.
        If intReturn <> NO_ERROR Then
            ' if you trap individual errors here, you will 
            ' get black smoke from your computer processor :)
            Throw New Win32Exception(CInt(intReturn))
        End If
    End Sub


    Public Sub Unmap(ByVal cDrive As Char)
        ' CONNECT_UPDATE_PROFILE also removes the letter from the remembered connections, so it
        ' does not come back at next logon.
        Dim intReturn As UInteger = WNetCancelConnection2(cDrive & ":", CONNECT_UPDATE_PROFILE, True)

        If intReturn <> NO_ERROR Then
            ' if you trap individual errors here, you will 
            ' get black smoke from your computer processor :)
            Throw New Win32Exception(CInt(intReturn))
        End If
    End Sub

    'Test d'utilisation de NET.EXE
    Public Sub MapDrivePrint(DriveLetter As String,
       UNCPath As String, strUsername As String, strPassword As String)
        ' first thing we do in a sub is to create a new string
        ' variable which represents the AppData folder in which
        ' the config file will be located
        Dim objDataPath As String

        ' now, the following line will break down like so:
        ' Assign the value of the objDataPath variable to
        ' .NET's Environment.GetFolderPath Method
        ' As this returns a string, the value to be passed is First
        ' The argument passed into the Method is another Enumeration
        ' found in the Environment.SpecialFolder class that points
        ' to the 'ApplicationData' folder
        ' As the Method returns a string, and the objDataPath Variable
        ' Expects a string, all should be well 
        objDataPath = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
        'sample result: C:\Users\USER\AppData\Roaming

        ' Create a new process.
        Dim objMap As New Process()

        ' Pipe the standard error.
        objMap.StartInfo.RedirectStandardError = True

        ' Set the encoding of standard error to that used by the user's
        ' console. (850 is one of them, find the one that works for you.)
        objMap.StartInfo.StandardErrorEncoding = System.Text.Encoding.GetEncoding(850)

        ' Execute the net.exe application.
        objMap.StartInfo.FileName = "net.exe"

        ' Disable the OS shell.
        objMap.StartInfo.UseShellExecute = False

        ' With no drive letter, net use opens a connection to the share without assigning a
        ' letter. The match on the combo text is exact; any other value sends the brivitec domain
        ' account and password.
        If Form1.ComboBoxType.Text = "Ordinateur SOLROZO" Then
            'Bizarre il a besoin de cela pour contacter le controleur de domaine
            objMap.StartInfo.Arguments = " use " & UNCPath & " /persistent:no"
        Else
            objMap.StartInfo.Arguments = " use " & UNCPath & "  /persistent:no /USER:brivitec\" & strUsername & " """ & strPassword & """"
        End If

        objMap.StartInfo.CreateNoWindow = False

        ' Execute the process.
        objMap.Start()

        ' Wait for the application to exit.
        objMap.WaitForExit()

        ' If the exit code is greater than 0, there was a problem.
        If objMap.ExitCode > 0 Then

            ' Retrieve the error from the reader, and output it.
            Dim sr As StreamReader = objMap.StandardError

            ' Unlike MapDrive, failures here are shown at once in a message box and are not added
            ' to ErrorsLogs.
            MsgBox("Erreur lors de la connexion : " & sr.ReadToEnd())

        End If
        objMap.Dispose()


    End Sub

    Sub LoadConfig()
        Dim objDataPath As String

        ' now, the following line will break down like so:
        ' Assign the value of the objDataPath variable to
        ' .NET's Environment.GetFolderPath Method
        ' As this returns a string, the value to be passed is First
        ' The argument passed into the Method is another Enumeration
        ' found in the Environment.SpecialFolder class that points
        ' to the 'ApplicationData' folder
        ' As the Method returns a string, and the objDataPath Variable
        ' Expects a string, all should be well 
        objDataPath = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
        'sample result: C:\Users\USER\AppData\Roaming

        'Chemin pour la sauvegarde du fichier de config
        Dim strPathConfig As String = objDataPath & "\ARCLoginVPN\conf.txt"

        ' Without a saved file the form keeps its designer defaults.
        If File.Exists(strPathConfig) = False Then
            Exit Sub
        End If

        Dim fichier As StreamReader
        fichier = New StreamReader(strPathConfig)

        ' The array has 16 slots (indexes 0 to 15), so the config file may hold at most 16 lines;
        ' a 17th line raises an IndexOutOfRangeException in the loop below.
        Dim strLignes(15) As String

        Dim i As Integer = 0

        ' Peek returns -1 at end of file, so an empty file leaves every slot Nothing.
        Do While (fichier.Peek() <> -1)
            strLignes(i) = fichier.ReadLine()
            i += 1
        Loop

        fichier.Close()


        Form1.User.Text = strLignes(0)
        Form1.ComboBoxDomain.Text = strLignes(1)
        Form1.CheckBox1.CheckState = strLignes(3)
        Form1.CheckBox2.CheckState = strLignes(4)
        Form1.CheckBox3.CheckState = strLignes(5)
        Form1.CheckBox4.CheckState = strLignes(6)
        Form1.CheckBox5.CheckState = strLignes(7)
        Form1.CheckBox6.CheckState = strLignes(8)
        Form1.CheckBox7.CheckState = strLignes(9)
        Form1.CheckBox8.CheckState = strLignes(10)
        Form1.CheckBox9.CheckState = strLignes(11)
        Form1.CheckBox10.CheckState = strLignes(12)
        Form1.CheckBox11.CheckState = strLignes(13)
        Form1.CheckBox12.CheckState = strLignes(14)
    End Sub

    ''' <summary>
    ''' Only warns: the sub returns either way, so a caller carries on with the e-mail address
    ''' unless it checks again.
    ''' </summary>
    Public Sub ControleUsername()
        If Form1.User.Text.Contains("@") Then
            MsgBox("Merci de mettre votre login 8.8 et pas votre adresse e-mail")
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' /y answers net.exe's confirmation prompt; without it net.exe can stop and ask, and
    ''' WaitForExit blocks until someone answers. The exit code is not checked.
    ''' </summary>
    Public Sub UnMapAll()
        ' Create a new process.
        Dim objMap As New Process()

        ' Execute the net.exe application.
        objMap.StartInfo.FileName = "net.exe"

        objMap.StartInfo.Arguments = " use * /delete /y"

        objMap.StartInfo.CreateNoWindow = False

        ' Execute the process.
        objMap.Start()

        ' Wait for the application to exit.
        objMap.WaitForExit()
        objMap.Dispose()
    End Sub

    Public Sub UnMapDrive(DriveLetter As String)
        ' Create a new process.
        Dim objMap As New Process()

        ' Execute the net.exe application.
        objMap.StartInfo.FileName = "net.exe"

        ' The exit code is not checked, so unmapping a letter that is not connected fails
        ' silently.
        objMap.StartInfo.Arguments = " use " & DriveLetter & ":  /delete /y"

        objMap.StartInfo.CreateNoWindow = False

        ' Execute the process.
        objMap.Start()

        ' Wait for the application to exit.
        objMap.WaitForExit()
        objMap.Dispose()
    End Sub

    Public Sub InstallCanonPrinterPCL()
        ' Create a new process.
        Dim objMap As New Process()

        ' Execute the rundll32.exe application.
        objMap.StartInfo.FileName = "rundll32.exe"

        ' /in adds a per-user connection to the shared queue named after /n.
        objMap.StartInfo.Arguments = " printui.dll PrintUIEntry /in /n \\srv-print1.intra.school.example\PR-Canon-PCL"

        objMap.StartInfo.CreateNoWindow = False

        ' Execute the process.
        objMap.Start()

        ' Wait for the application to exit.
        objMap.WaitForExit()
        objMap.Dispose()
    End Sub

    Public Sub InstallCanonPrinterPS()
        ' Create a new process.
        Dim objMap As New Process()

        ' Execute the rundll32.exe application.
        objMap.StartInfo.FileName = "rundll32.exe"

        objMap.StartInfo.Arguments = " printui.dll PrintUIEntry /in /n \\srv-print1.intra.school.example\PR-Canon-PS"

        objMap.StartInfo.CreateNoWindow = False

        ' Execute the process.
        objMap.Start()

        ' Wait for the application to exit.
        objMap.WaitForExit()
        objMap.Dispose()
    End Sub

End Module
