''' <summary>
''' Turns the user name, password, profile choice and twelve checkboxes into pairs of drive letter
''' and share path, and hands each pair to MapDrive after calling UnMapDrive on the same letter.
''' Button1 saves the same fields as one value per line in a text file in the per-user application
''' data folder. Form1_Load chooses the machine type from the Windows user domain and then calls
''' LoadConfig. Button3 calls UnMapAll. Each action first resets ProgressBar1 and LabelStatusAction,
''' and ends by setting them to 100 and a status text.
''' </summary>
Friend Class Form1
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' ProfileFromMSAD stays empty when the domain text matches none of the labels below. In
        ' that case no group drive is chosen under CheckBox3, and the profile path ends in an
        ' empty segment before the user name.
        Dim ProfileFromMSAD As String = ""
        Dim ProfileMappedDrive As String = ""
        Dim GeneralMappedDrive As String = ""
        Dim ServicesCentrauxMappedDrive As String = ""
        Dim IngenierieMappedDrive As String = ""
        Dim CorRestauMappedDrive As String = ""
        Dim SanteMappedDrive As String = ""
        Dim GestionMappedDrive As String = ""
        Dim ServiceMappedDrive As String = ""
        Dim DirGenMappedDrive As String = ""
        Dim InterneMappedDrive As String = ""
        Dim ServiceInfoMappedDrive As String = ""
        Dim ProjetsMappedDrive As String = ""
        Dim CommonMappedDrive As String = ""
        ' Used as a flag rather than a path: it is set to "o" only for "Service Informatique", and
        ' that value is what enables the q drive under CheckBox3.
        Dim ProfilePersoMappedDrive As String = ""
        Dim PrintMappedDrive As String = ""

        ProgressBar1.Value = 0
        LabelStatusAction.Text = ""
        'Permet de tronquer la variable permettant de stocker l'erreur si la fonction est relancée
        ErrorsLogs = ""

        ' A password is required only for "Ordinateur Privé". For any other type a blank password
        ' is accepted and passed on as it is. The selection handler also disables the password box
        ' for the other listed type.
        If Password.Text = "" And ComboBoxType.Text = "Ordinateur Privé" Then
            MsgBox("Veuillez saisir le mot de passe !")
        Else

            ' Each test is an exact, case-sensitive match on the displayed combo text, made with
            ' separate Ifs rather than ElseIf. Renaming an item in the list therefore needs the
            ' same string changed here, or that item silently gets no profile code.
            If ComboBoxDomain.Text = "Services Centraux" Then
                ProfileFromMSAD = "DIR-ADM"
            End If
            ' Gets the same profile code as "Services Centraux", so it also receives the k and l
            ' drives. In addition it sets the flag that adds the q drive.
            If ComboBoxDomain.Text = "Service Informatique" Then
                ProfileFromMSAD = "DIR-ADM"
                ProfilePersoMappedDrive = "o"
            End If

            If ComboBoxDomain.Text = "Ingénierie (Etudiants)" Then
                ProfileFromMSAD = "ING-ETU"
            End If
            If ComboBoxDomain.Text = "Ingénierie (Direction)" Then
                ProfileFromMSAD = "ING-ADM"
            End If
            If ComboBoxDomain.Text = "Ingénierie (Corps enseignants)" Then
                ProfileFromMSAD = "ING-PER"
            End If

            If ComboBoxDomain.Text = "Santé (Etudiant)" Then
                ProfileFromMSAD = "SAN-ETU"
            End If
            If ComboBoxDomain.Text = "Santé (Direction)" Then
                ProfileFromMSAD = "SAN-ADM"
            End If
            If ComboBoxDomain.Text = "Santé (Corps enseignants)" Then
                ProfileFromMSAD = "SAN-PER"
            End If

            If ComboBoxDomain.Text = "Gestion (Etudiants)" Then
                ProfileFromMSAD = "GES-ETU"
            End If
            If ComboBoxDomain.Text = "Gestion (Direction)" Then
                ProfileFromMSAD = "GES-ADM"
            End If
            If ComboBoxDomain.Text = "Gestion (Corps enseignants)" Then
                ProfileFromMSAD = "GES-PER"
            End If
            If ComboBoxDomain.Text = "Gestion (Direction)" Then
                ProfileFromMSAD = "GES-ADM"
            End If

            If ComboBoxDomain.Text = "Conservation-Restauration (Etudiants)" Then
                ProfileFromMSAD = "COR-ETU"
            End If
            If ComboBoxDomain.Text = "Conservation-Restauration (Direction)" Then
                ProfileFromMSAD = "COR-ADM"
            End If
            If ComboBoxDomain.Text = "Conservation-Restauration (Corps enseignants)" Then
                ProfileFromMSAD = "COR-PER"
            End If

            If ComboBoxDomain.Text = "HEM (Etudiants)" Then
                ProfileFromMSAD = "NE-EMU"
            End If
            If ComboBoxDomain.Text = "HEM (Corps enseignants)" Then
                ProfileFromMSAD = "NE-EMU"
            End If

            ' All paths are assigned on every click, whatever is ticked. Only those whose checkbox
            ' is checked are ever passed to MapDrive.
            GeneralMappedDrive = "\\intra.campus.example\ORG"
            ServicesCentrauxMappedDrive = "\\intra.campus.example\ORG\SOLROZO"
            ServiceMappedDrive = "\\intra.campus.example\ORG\SOLROZO\ServicesCentraux"
            DirGenMappedDrive = "\\intra.campus.example\ORG\SOLROZO\DirGen"
            CorRestauMappedDrive = "\\intra.campus.example\ORG\COR"
            SanteMappedDrive = "\\intra.campus.example\ORG\SAN"
            GestionMappedDrive = "\\intra.campus.example\ORG\GES"
            IngenierieMappedDrive = "\\intra.campus.example\ORG\ING"
            InterneMappedDrive = "\\intra.campus.example\ORG\SI\Interne"
            ServiceInfoMappedDrive = "\\intra.campus.example\ORG\SI\ServiceInfo"
            ProjetsMappedDrive = "\\intra.campus.example\ORG\projets"
            CommonMappedDrive = "\\intra.campus.example\ORG\SOLROZO\common"
            ' The profile share path is built from the profile code and the typed user name. For
            ' example, "Santé (Etudiant)" with user "abc" gives the UTL share followed by
            ' SAN-ETU\abc.
            ProfileMappedDrive = "\\intra.campus.example\UTL\" & ProfileFromMSAD & "\" & User.Text
            ' Only the server root is given here, and it goes to MapDrivePrint with an empty
            ' letter rather than to MapDrive.
            PrintMappedDrive = "\\srv-print1.print.example"

            ' Each block calls UnMapDrive on the letter before MapDrive, so a letter that is
            ' already taken is released first. The progress values are fixed checkpoints, not a
            ' count of finished mappings.
            If CheckBox1.CheckState = CheckState.Checked Then
                UnMapDrive("i")
                MapDrive("i", GeneralMappedDrive, User.Text, Password.Text)
            End If
            ProgressBar1.Value = 10
            If CheckBox2.CheckState = CheckState.Checked Then
                UnMapDrive("j")
                MapDrive("j", ServicesCentrauxMappedDrive, User.Text, Password.Text)
            End If
            ProgressBar1.Value = 20
            ' Group drives depend on the profile code. DIR-ADM gets k and l, the perso flag adds
            ' q, and the COR, SAN, GES and ING codes get m, n, o and p respectively. For example,
            ' "Gestion (Corps enseignants)" gives GES-PER, so only o is mapped.
            If CheckBox3.CheckState = CheckState.Checked Then
                If ProfileFromMSAD = "DIR-ADM" Then
                    UnMapDrive("k")
                    UnMapDrive("l")
                    MapDrive("k", ServiceMappedDrive, User.Text, Password.Text)
                    MapDrive("l", DirGenMappedDrive, User.Text, Password.Text)
                End If
                If ProfilePersoMappedDrive = "o" Then
                    UnMapDrive("q")
                    MapDrive("q", InterneMappedDrive, User.Text, Password.Text)
                End If
                If ProfileFromMSAD = "COR-ETU" Or ProfileFromMSAD = "COR-ADM" Or ProfileFromMSAD = "COR-PER" Then
                    UnMapDrive("m")
                    MapDrive("m", CorRestauMappedDrive, User.Text, Password.Text)
                End If
                If ProfileFromMSAD = "SAN-ETU" Or ProfileFromMSAD = "SAN-ADM" Or ProfileFromMSAD = "SAN-PER" Then
                    UnMapDrive("n")
                    MapDrive("n", SanteMappedDrive, User.Text, Password.Text)
                End If
                If ProfileFromMSAD = "GES-ETU" Or ProfileFromMSAD = "GES-ADM" Or ProfileFromMSAD = "GES-PER" Then
                    UnMapDrive("o")
                    MapDrive("o", GestionMappedDrive, User.Text, Password.Text)
                End If
                If ProfileFromMSAD = "ING-ETU" Or ProfileFromMSAD = "ING-ADM" Or ProfileFromMSAD = "ING-PER" Then
                    UnMapDrive("p")
                    MapDrive("p", IngenierieMappedDrive, User.Text, Password.Text)
                End If
            End If
            ProgressBar1.Value = 50
            If CheckBox4.CheckState = CheckState.Checked Then
                UnMapDrive("r")
                MapDrive("r", ServiceInfoMappedDrive, User.Text, Password.Text)
            End If
            ProgressBar1.Value = 60
            If CheckBox5.CheckState = CheckState.Checked Then
                UnMapDrive("t")
                MapDrive("t", CommonMappedDrive, User.Text, Password.Text)
            End If
            ProgressBar1.Value = 70
            If CheckBox6.CheckState = CheckState.Checked Then
                UnMapDrive("u")
                MapDrive("u", ProfileMappedDrive, User.Text, Password.Text)
            End If
            ProgressBar1.Value = 80
            If CheckBox7.CheckState = CheckState.Checked Then
                MapDrivePrint("", PrintMappedDrive, User.Text, Password.Text)
            End If
            ProgressBar1.Value = 90
            ' CheckBox8 to CheckBox12 map the same letters and paths as the CheckBox3 branches,
            ' but without regard to profile. If both paths apply, the letter is unmapped and
            ' mapped a second time to the same share.
            If CheckBox8.CheckState = CheckState.Checked Then
                UnMapDrive("k")
                MapDrive("k", ServiceMappedDrive, User.Text, Password.Text)
                UnMapDrive("l")
                MapDrive("l", DirGenMappedDrive, User.Text, Password.Text)
            End If
            If CheckBox9.CheckState = CheckState.Checked Then
                UnMapDrive("p")
                MapDrive("p", IngenierieMappedDrive, User.Text, Password.Text)
            End If
            If CheckBox10.CheckState = CheckState.Checked Then
                UnMapDrive("n")
                MapDrive("n", SanteMappedDrive, User.Text, Password.Text)
            End If

            If CheckBox11.CheckState = CheckState.Checked Then
                UnMapDrive("m")
                MapDrive("m", CorRestauMappedDrive, User.Text, Password.Text)
            End If
            If CheckBox12.CheckState = CheckState.Checked Then
                UnMapDrive("o")
                MapDrive("o", GestionMappedDrive, User.Text, Password.Text)
            End If
            ProgressBar1.Value = 100
            LabelStatusAction.Text = "Terminé"
            ' ErrorsLogs is a field shared outside this handler. Whatever it holds after all the
            ' calls is shown together in a single message box, only when it is non-empty.
            If ErrorsLogs <> "" Then
                MsgBox(ErrorsLogs)
            End If
        End If
    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim folderPath As String
        Dim objWriter As System.IO.StreamWriter

        ' ApplicationData is the current user's roaming folder, so the saved configuration follows
        ' the Windows user, not the machine.
        folderPath = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)

        ProgressBar1.Value = 0
        LabelStatusAction.Text = ""

        If Not System.IO.Directory.Exists(folderPath & "\ARCLoginVPN") Then
            System.IO.Directory.CreateDirectory(folderPath & "\ARCLoginVPN")
        End If

        ' The folder is created first because File.Delete does not complain about a missing file
        ' but does need the directory to exist. Because the old file is deleted, opening the
        ' writer in append mode then starts from an empty file.
        System.IO.File.Delete(folderPath & "\ARCLoginVPN\conf.txt")
        objWriter = My.Computer.FileSystem.OpenTextFileWriter(folderPath & "\ARCLoginVPN\conf.txt", True)
        ' The line order is the file format: user, domain, type, then CheckBox1 to CheckBox12.
        ' Anything that reads this file must take the values in exactly this order.
        objWriter.WriteLine(User.Text)
        objWriter.WriteLine(ComboBoxDomain.Text)
        objWriter.WriteLine(ComboBoxType.Text)
        ' Check states are written as their numbers, 1 for checked and 0 for unchecked.
        objWriter.WriteLine(CheckBox1.CheckState)
        objWriter.WriteLine(CheckBox2.CheckState)
        objWriter.WriteLine(CheckBox3.CheckState)
        objWriter.WriteLine(CheckBox4.CheckState)
        objWriter.WriteLine(CheckBox5.CheckState)
        objWriter.WriteLine(CheckBox6.CheckState)
        objWriter.WriteLine(CheckBox7.CheckState)
        objWriter.WriteLine(CheckBox8.CheckState)
        objWriter.WriteLine(CheckBox9.CheckState)
        objWriter.WriteLine(CheckBox10.CheckState)
        objWriter.WriteLine(CheckBox11.CheckState)
        objWriter.WriteLine(CheckBox12.CheckState)
        ' Closing the writer flushes the buffered lines to disk. Until then the file can be empty
        ' or incomplete.
        objWriter.Close()
        ProgressBar1.Value = 100
        LabelStatusAction.Text = "Configuration enregistrée"
    End Sub

    Private Sub Label3_Click(sender As Object, e As EventArgs) Handles Label3.Click

    End Sub

    'Procedure automatique pour charger les informations de sauvegarde de la configuration et de calculer l'information véhiculée par le titre de l'interface
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' ProductVersion comes from the assembly's version attributes.
        LabelVersion.Text = " DriveMapper " & Application.ProductVersion
        LabelStatusAction.Text = ""
        ' The machine type depends only on whether the user's Windows domain name equals this
        ' fixed name. LoadConfig runs afterwards, so anything it assigns to these controls takes
        ' precedence over this default.
        If (Environment.UserDomainName = "EISI") Then
            ComboBoxType.Text = "Ordinateur SOLROZO"
        Else
            ComboBoxType.Text = "Ordinateur Privé"
        End If
        LoadConfig()
    End Sub

    'Bouton permettant la désinstallation des lecteurs réseaux sans autre choix d'action préalable
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ProgressBar1.Value = 0
        LabelStatusAction.Text = ""
        ' Runs with no prior checks and ignores every checkbox and field on the form.
        UnMapAll()
        ProgressBar1.Value = 100
        LabelStatusAction.Text = "Terminé"
    End Sub

    'Bouton non utilisé, permettant l'installation de l'imprimante SolroZo via profile utilisateur et PCL 
    Private Sub ButtonInstallPrintPCL_Click(sender As Object, e As EventArgs)
        InstallCanonPrinterPCL()
    End Sub

    'Bouton non utilisé, permettant l'installation de l'imprimante SolroZo via profile utilisateur et PostSript 
    Private Sub ButtonInstallPrintPS_Click(sender As Object, e As EventArgs)

        InstallCanonPrinterPS()

    End Sub

    'Permet d'activer les connexions spécifiques en fonction de l'identité de l'ordinateur
    Private Sub ComboBoxType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxType.SelectedIndexChanged
        ' Disabling the box does not clear it. Any text still in it continues to be passed to
        ' MapDrive.
        If ComboBoxType.Text = "Ordinateur SOLROZO" Then
            Password.Enabled = False
        Else
            Password.Enabled = True
        End If

        ' The firewall advice is shown only for the private-machine type and is cleared for every
        ' other selection.
        If ComboBoxType.Text = "Ordinateur Privé" Then
            LabelComputerInfo.Text = "Information importante, si aucun disque ne se connecte, créez une règle dans votre firewall qui autorise le traffic entrant et sortant vers 203.0.113.0/24 ou désactivez temporairement votre firewall"
        Else
            LabelComputerInfo.Text = ""
        End If

    End Sub

    'Lien permettant d'ouvrir le site informatif de la marche à suivre
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Process.Start with a URL hands it to the system's default handler, normally the browser.
        System.Diagnostics.Process.Start("https://faq.campus.example/article.php?id=92")
    End Sub

    'Uniformisation d'écriture du nom d'utilisateur
    Private Sub User_TextChanged(sender As Object, e As EventArgs) Handles User.TextChanged
        ' ControleUsername runs on every change to the text, not only when the field loses focus.
        ControleUsername()
    End Sub
End Class
