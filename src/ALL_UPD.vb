Option Strict Off
Option Explicit On
Imports System.Net 'Ab .NET 2.0

''' <summary>
''' Form that fetches a version list, either over FTP or from a chosen folder share, and installs a
''' newer copy of the updater program file when one is listed. The work runs as a step machine
''' driven by Timer_Update. Each step method sets Update_step to the next step or to cFail, and the
''' shared update_busy flag keeps ticks from running a step while another is active or while the
''' form is closing.
''' </summary>
Friend Class ALL_UPD
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Default server base. An appSettings entry named DownloadServer, when present, is used
    ''' instead. The requested file name is appended directly, so the base must end with a slash.
    ''' </summary>
    Private Const DownloadServer As String = "ftp://ftp.updates.example/"

    ''' <summary>
    ''' Cursor offset inside PnlMe, captured on mouse down. It is subtracted from the screen cursor
    ''' position while dragging, so the form keeps the same grip point.
    ''' </summary>
    Dim CurrentPosition As New Point
    Dim MouseButton As MouseButtons = MouseButtons.None

    ''' <summary>
    ''' Step values for Update_step. The step methods advance with Update_step += 1 (cLoad to cLoad
    ''' + 1, then to cLoad + 2, then to cLoad + 3). Step cLoad + 3 and the no-download path jump
    ''' straight to cExit.
    ''' </summary>
    Private Const cStart As Integer = 0 'Start
    Private Const cFail As Integer = 1 ' Programm failed
    Private Const cIdle As Integer = 2 ' Warten auf Eingabe ueber Menu-Button
    Private Const cLoad As Integer = 10 'Update-Datei search
    Private Const cExit As Integer = 20 'ENDE

    ''' <summary>
    ''' K_GBL.psw is saved on load and restored on close, so a change made to it during the update
    ''' run does not outlast the form.
    ''' </summary>
    Private prev_psw As Short
    Dim loadFile(50) As String
    Dim last_loadFile As Integer = 0
    Dim Update_filename As String = "" 'new
    Dim Update_newVer As Short = 0
    ''' <summary>
    ''' Position in myFile of the updater entry. ReadFile sets it only when a newer version is
    ''' listed, and step cLoad + 3 uses it to record that version.
    ''' </summary>
    Dim Update_index As Integer
    Dim Update_step As Integer = 0
    ''' <summary>
    ''' Set whenever myFile entries, the source choice or the share path change. It decides whether
    ''' Update_Write_File runs on close.
    ''' </summary>
    Dim Update_modified As Boolean = False

    ''' <summary>
    ''' Raised by CmdCancel. The download loop checks it between chunks, and ReadFile checks it
    ''' after parsing.
    ''' </summary>
    Dim Cancel_flag As Boolean = False
    ''' <summary>
    ''' new_download_for_update means the updater itself has a newer listed version, which leads
    ''' into the download steps. new_download_for_others means another file in the matching section
    ''' needs fetching, which at cExit sets do_update.
    ''' </summary>
    Private new_download_for_update As Boolean = False
    Private new_download_for_others As Boolean = False

    ''' <summary>
    ''' These request, stream and reader fields are shared by ReadFile and DownloadFile. Each method
    ''' sets them to Nothing first and closes the non-null ones in its Finally block.
    ''' </summary>
    Dim myWebRequest As WebRequest = Nothing
    Dim myWebResponse As WebResponse = Nothing
    Dim f_write_stream As System.IO.FileStream = Nothing
    Dim f_read_stream As System.IO.FileStream = Nothing
    Dim reader As System.IO.StreamReader = Nothing
    Dim get_stream As System.IO.Stream = Nothing

    Public Sub New()
        MyBase.New()
        ' Default-instance bookkeeping. When DefInstance is creating the form, it raises
        ' m_InitializingDefInstance so this instance becomes the default. Otherwise the first
        ' instance becomes the default only if this form's type declares the assembly's entry
        ' point. The empty Catch covers the case where EntryPoint is Nothing.
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    'For the start-up form, the first instance created is the default instance.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch ex As System.Exception
                End Try
            End If
        End If
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Public Shared Property DefInstance() As ALL_UPD
        Get
            ' Creates a new form when none exists or the previous one was disposed after closing,
            ' so callers always get a usable instance.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New ALL_UPD()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As ALL_UPD)
            m_vb6FormDefInstance = Value
        End Set
    End Property
    Private Shared m_vb6FormDefInstance As ALL_UPD
    Private Shared m_InitializingDefInstance As Boolean

    Private Sub All_UPD_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' On Error Resume Next lets the remaining setup lines run even if one color or text lookup
        ' fails.
        On Error Resume Next
        Init_Panel_Color(PnlMe, cMainMe, cMainPanel, 4)
        Init_Form_Color(Me, cMainStatus, cMainPanel, 5)
        Update_modified = False
        ' Step cStart with update_busy cleared lets the first timer tick load the stored settings
        ' and show the source choice.
        Update_step = 0
        update_busy = False
        prev_psw = K_GBL.psw
        LbMe.Text = xInfo(568) 'Software-Update
        Opt_Internet.Text = xInfo(262)
        Opt_Drive.Text = xInfo(131)
        ToolTip1.SetToolTip(CmdCancel, xInfo(43)) 'Cancel
        ToolTip1.SetToolTip(CmdStart, xInfo(337))
        ToolTip1.SetToolTip(CmdDrive, xInfo(462)) 'Intranet-Share auswählen...
        Timer_Update.Enabled = True
    End Sub

    Private Sub All_UPD_FormClosing(ByVal eventSender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Setting update_busy stops any further timer tick from running a step while the form
        ' closes.
        update_busy = True

        ' Stores the radio choice back into use_ftp (1 = FTP, 0 = share) when it differs from the
        ' saved value, so the next start opens with the same source.
        If use_ftp = 0 And Opt_Internet.Checked Then
            use_ftp = 1
            Update_modified = True
        ElseIf use_ftp = 1 And Opt_Drive.Checked Then
            use_ftp = 0
            Update_modified = True
        End If

        If Update_modified Then Update_Write_File()
        K_GBL.psw = prev_psw
    End Sub

    Private Sub CmdDrive_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdDrive.Click
        On Error Resume Next
        FolderBrowserDialog.Description = xInfo(462) 'Intranet-Share auswählen...
        ' Starts the folder browser at the saved share path, or at the program folder when no
        ' share has been set.
        If intranet IsNot Nothing Then
            FolderBrowserDialog.SelectedPath = intranet
        Else
            FolderBrowserDialog.SelectedPath = myPath
        End If
        FolderBrowserDialog.ShowNewFolderButton = False
        If FolderBrowserDialog.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            intranet = CreatePath(FolderBrowserDialog.SelectedPath)
            Lb_Drive.Text = "   " + intranet
            ' Marking the settings as modified makes the close handler write the chosen path.
            Update_modified = True 'Pfad wird gemerkt für nächsten Start
        End If
    End Sub

    Private Sub CmdStart_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdStart.Click
        'update dann ausführen

        If Update_step = cIdle Then 'update
            ' Acts only from the idle step, so clicks during a run are ignored. The source choice
            ' is stored here, before the first load step reads use_ftp.
            Update_step = cLoad 'fängt an: neues txt-Datei lesen
            CmdStart.Visible = False
            CmdDrive.Visible = False
            If use_ftp = 0 And Opt_Internet.Checked Then
                use_ftp = 1
                Update_modified = True
            ElseIf use_ftp = 1 And Opt_Drive.Checked Then
                use_ftp = 0
                Update_modified = True
            End If
        End If
    End Sub

    Private Sub CmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdCancel.Click
        CmdCancel.Visible = False
        Cancel_flag = True
    End Sub

    Private Sub Timer_Update_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer_Update.Tick
        ' While DownloadFile pumps messages with DoEvents a tick can fire; this check keeps that
        ' tick from starting a step again.
        If update_busy Then Exit Sub

        ' The timer stays off during the step and is re-enabled at the end of the tick, except at
        ' cExit, where the form closes.
        Timer_Update.Enabled = False
        Select Case Update_step
            ' Reads the stored update settings and mirrors use_ftp into the radio buttons, then
            ' waits in cIdle for CmdStart.
            Case cStart
                Update_Read()
                CmdStart.Visible = True
                CmdCancel.Visible = False
                Lb_Drive.Text = "   " + intranet
                Lb_Info.Visible = False
                If use_ftp = 0 Then
                    Opt_Drive.Checked = True
                    Opt_Internet.Checked = False
                Else
                    Opt_Internet.Checked = True
                    Opt_Drive.Checked = False
                End If
                new_download_for_update = False
                new_download_for_others = False
                Update_modified = False
                Update_step = cIdle
            Case cIdle
                CmdDrive.Visible = Opt_Drive.Checked
            ' A failed step shows the start and drive buttons again, so the user can retry from
            ' idle.
            Case cFail
                CmdStart.Visible = True
                CmdDrive.Visible = True
                CmdCancel.Visible = False
                Update_step = cIdle
            ' ReadFile parses the list for section [TELTEFEN80] and, on success, advances to cLoad
            ' + 1.
            Case cLoad
                ReadFile("[TELTEFEN80]", "Update_c.txt")
            Case cLoad + 1
                ' Only the updater file itself is downloaded in these steps. If it is already
                ' current, the run goes straight to cExit.
                If new_download_for_update Then
                    DownloadFile(Update_filename)
                Else
                    Update_step = cExit
                End If
            Case cLoad + 2
                Replace_File(Update_filename)
            Case cLoad + 3
                ' Records the installed version. For example, ActVer 5 with a listed version 7
                ' gives PreVer 5 and ActVer 7, and the list is then saved.
                myFile(Update_index).PreVer = myFile(Update_index).ActVer
                myFile(Update_index).ActVer = Update_newVer
                myFile(Update_index).Filename = Update_filename 'bereinigt/getrimmt
                myFile(Update_index).Downloaded = 1
                Update_Write_File()
                Update_step = cExit
            ' Returns to idle and leaves without re-enabling the timer, since the form closes.
            ' do_update tells the caller whether other files were marked for download.
            Case cExit
                'ende: Prog Beenden und selbst starten
                If new_download_for_others Then
                    MsgBox("TELTEFEN 8.0 " + xInfo(67), MsgBoxStyle.Information) '(wird beendet ...)
                    do_update = True
                Else
                    MsgBox(xInfo(321), MsgBoxStyle.Information) '(Keine neue Updates ...")
                    do_update = False
                End If
                Update_step = cIdle
                Close()
                Exit Sub
        End Select
        Timer_Update.Enabled = True
    End Sub

    ''' <summary>
    ''' Fetches the list file sFile from the FTP server (use_ftp = 1) or from the share folder, then
    ''' marks the entries in myFile that need downloading. Each non-empty line is read with its
    ''' spaces removed, in the form name:=hexversion; or name?=hexversion;. An updater line is
    ''' compared wherever it appears, while other entries count only inside the section whose
    ''' bracket header contains sAppl.
    ''' </summary>
    Private Sub ReadFile(ByVal sAppl As String, ByVal sFile As String)
        Dim i As Integer
        Dim line As String
        Dim s_read As String = Nothing
        Dim strArr() As String, iStr, iStr2 As Integer
        Dim f_found As Boolean = False

        Dim Update_create_filename As String
        Dim Update_create_newVer As Short

        ' The flags are cleared so that only this list decides what gets downloaded.
        new_download_for_update = False
        new_download_for_others = False
        myWebRequest = Nothing
        myWebResponse = Nothing
        f_read_stream = Nothing
        reader = Nothing

        update_busy = True

        Lb_Info.Text = xInfo(341) + "  " + sFile ' (Lade aktuelle Informartionen über die verfügbaren Updates: ...)
        Lb_Info.Visible = True
        CmdCancel.Visible = True
        Cancel_flag = False
        Me.Refresh()

        Try
            Dim s_line As String
            Dim f_listed As Boolean
            If use_ftp = 1 Then
                'Create a Request to the file we want to download.
                Dim myFTPWebRequest As FtpWebRequest = CType(WebRequest.Create(If(System.Configuration.ConfigurationManager.AppSettings("DownloadServer"), DownloadServer) + sFile), FtpWebRequest)
                ' FTP RETR with KeepAlive off, so the control connection is closed together with
                ' the response.
                myFTPWebRequest.Method = "RETR"
                myFTPWebRequest.KeepAlive = False
                myWebResponse = myFTPWebRequest.GetResponse()
                reader = New System.IO.StreamReader(myWebResponse.GetResponseStream)
                s_read = reader.ReadToEnd

            Else
                If System.IO.File.Exists(intranet + sFile) Then
                    f_read_stream = New System.IO.FileStream(intranet + sFile, IO.FileMode.Open, IO.FileAccess.Read)
                    reader = New System.IO.StreamReader(f_read_stream)
                    s_read = reader.ReadToEnd
                Else
                    ' When the list is missing on the share, the step fails. update_busy is
                    ' cleared here because Exit Sub skips the last line; the Finally block still
                    ' runs.
                    MsgBox(intranet + sFile + ":  " + vbNewLine + xInfo(194), MsgBoxStyle.Information) 'Datei nicht gefunden ...
                    Update_step = cFail '1
                    update_busy = False
                    Exit Sub
                End If
            End If

            last_loadFile = 0
            If s_read IsNot Nothing Then
                ' Splitting on CR LF with RemoveEmptyEntries drops blank lines. iStr2 is the last
                ' index, so a three-line file gives indices 0 to 2.
                strArr = s_read.Split(New String() {vbNewLine}, StringSplitOptions.RemoveEmptyEntries)
                iStr2 = strArr.GetUpperBound(0) 'max number of lines
                iStr = 0
                Do
                    line = strArr(iStr)
                    s_line = Replace(line, " ", "") 'no spaces
                    If Not s_line = "" Then
                        ' For example, "Update_c.exe:=1A;" gives the name Update_c.exe and version
                        ' 26. A matching entry with a lower ActVer is marked Downloaded = 0;
                        ' otherwise it is marked 1.
                        If InStr(s_line, "Update_c.exe") > 0 Then
                            Update_filename = Get_filename(s_line)
                            Update_newVer = Get_version(s_line)
                            For i = 1 To last_myFile
                                If myFile(i).Filename = Update_filename Then
                                    If myFile(i).ActVer < Update_newVer Then
                                        myFile(i).NewVer = Update_newVer
                                        myFile(i).Downloaded = 0 'neu downloadenen
                                        new_download_for_update = True
                                        Update_index = i
                                    Else
                                        myFile(i).Downloaded = 1 'bereits da
                                    End If
                                    Update_modified = True
                                End If
                            Next
                        End If

                        ' Section tracking: every line with a bracket switches f_found on or off
                        ' depending on whether it contains sAppl, so entries belong to the most
                        ' recent header. The header line itself yields an empty file name and is
                        ' skipped by the check below.
                        If s_line.Contains("[") Then f_found = s_line.Contains(sAppl)
                        If f_found Then
                            Update_create_filename = Get_filename(s_line)
                            Update_create_newVer = Get_version(s_line)
                            ' Requires a name and a positive version. A line whose hex value could
                            ' not be parsed gives version 0 and is ignored.
                            If Not Update_create_filename = "" And Update_create_newVer > 0 Then
                                f_listed = False
                                For i = 1 To last_myFile
                                    If myFile(i).Filename = Update_create_filename Then
                                        If myFile(i).ActVer < Update_create_newVer Then
                                            myFile(i).NewVer = Update_create_newVer
                                            myFile(i).Downloaded = 0
                                            new_download_for_others = True
                                        Else
                                            ' Even when the listed version is not newer, a file
                                            ' missing from the program folder is marked for
                                            ' download again.
                                            If Not System.IO.File.Exists(myPath + myFile(i).Filename) Then
                                                'ev. wurde datei gelöscht
                                                myFile(i).NewVer = Update_create_newVer
                                                myFile(i).Downloaded = 0
                                                new_download_for_others = True
                                            Else
                                                myFile(i).Downloaded = 1
                                            End If
                                        End If
                                        Update_modified = True
                                        f_listed = True
                                        Exit For
                                    End If
                                Next
                                ' A listed file that has no myFile entry yet is appended with
                                ' NewVer set, without setting ActVer.
                                If Not f_listed Then
                                    last_myFile += 1
                                    myFile(last_myFile).Filename = Update_create_filename
                                    myFile(last_myFile).NewVer = Update_create_newVer
                                    myFile(last_myFile).Downloaded = 0
                                    new_download_for_others = True
                                End If
                            End If
                        End If
                    End If
                    iStr = iStr + 1
                Loop Until iStr > iStr2
            End If

            CmdCancel.Visible = False
            ' A cancel leaves the step at cFail. Otherwise the step advances from cLoad to cLoad +
            ' 1.
            If Cancel_flag Then
                Lb_Info.Text = xInfo(564)
                Lb_Info.Visible = True
                Update_step = cFail
            Else 'vorbei : ok
                Lb_Info.Text = xInfo(569)
                Lb_Info.Visible = True
                Update_step += 1
            End If
            Lb_Info.Refresh()
            Wait_ms(1000)

        Catch ex As Exception
            CmdCancel.Visible = False
            Update_step = cFail
            MsgBox(sFile + ":  " + vbNewLine + vbNewLine + ex.Message + " ...  ", MsgBoxStyle.Information)
        Finally
            ' The reader is closed first, then the file stream or web response beneath it.
            If reader IsNot Nothing Then reader.Close()
            If f_read_stream IsNot Nothing Then f_read_stream.Close() 'Ab .NET 2.0
            If myWebResponse IsNot Nothing Then myWebResponse.Close()
        End Try

        update_busy = False
    End Sub

    ''' <summary>
    ''' Copies sFilename from FTP or the share into the program folder under a staging name whose
    ''' extension ends in an underscore, so Update_c.exe arrives as Update_c.ex_. Extensions not in
    ''' the list give the bare name. Replace_File uses the same mapping to find the staged copy, so
    ''' the two Select blocks must stay in step.
    ''' </summary>
    Private Sub DownloadFile(ByVal sFilename As String)
        Dim pathtr, Ext, newExt As String 'Ab .NET 2.0
        Dim Arr(185) As String
        Dim data_buff() As Byte
        Dim write_count As Integer
        Dim total_count As Long
        Dim myFTPWebRequest As FtpWebRequest

        Try
            update_busy = True
            myWebResponse = Nothing
            f_write_stream = Nothing
            f_read_stream = Nothing
            get_stream = Nothing

            Lb_Info.Text = xInfo(341) + ":   " + sFilename
            Lb_Info.Visible = True
            CmdCancel.Visible = True
            Cancel_flag = False
            Me.Refresh()

            Arr(185) = System.IO.Path.GetFileNameWithoutExtension(sFilename) 'nur der Name, kein Suffix

            pathtr = System.IO.Path.GetExtension(sFilename) 'nur der Suffix
            Select Case pathtr.ToLower 'Suffix in Kleinbuchstaben
                Case ".exe"
                    Ext = ".ex_"
                Case ".dat"
                    Ext = ".da_"
                Case ".dll"
                    Ext = ".dl_"
                Case ".pdf"
                    Ext = ".pd_"
                Case ".rtf"
                    Ext = ".rt_"
                Case ".txt"
                    Ext = ".tx_"
                Case ".mot"
                    Ext = ".mo_"
                Case ".png"
                    Ext = ".pn_"
                Case ".usr"
                    Ext = ".us_"
                Case Else
                    Ext = ""
            End Select
            newExt = Arr(185) + Ext

            If use_ftp = 1 Then
                myFTPWebRequest = CType(WebRequest.Create(If(System.Configuration.ConfigurationManager.AppSettings("DownloadServer"), DownloadServer) + sFilename), FtpWebRequest)
                myFTPWebRequest.Method = "RETR"
                myFTPWebRequest.KeepAlive = False
                myWebResponse = myFTPWebRequest.GetResponse
                get_stream = myWebResponse.GetResponseStream
            Else
                If System.IO.File.Exists(intranet + sFilename) Then
                    get_stream = New System.IO.FileStream(intranet + sFilename, IO.FileMode.Open, IO.FileAccess.Read) 'bestehende Datei identifizieren
                Else
                    MsgBox(intranet + sFilename + ":  " + vbNewLine + xInfo(194), MsgBoxStyle.Information) 'Datei nicht gefunden ...
                    Update_step = cFail '1
                    update_busy = False
                    Exit Sub
                End If
            End If

            f_write_stream = System.IO.File.Create(myPath + newExt)

            ' ReDim with upper bound 1024 gives a 1025-byte buffer. Read may return fewer bytes,
            ' and only write_count bytes are written.
            ReDim data_buff(1024)
            total_count = 0

            Do While Not Cancel_flag
                write_count = get_stream.Read(data_buff, 0, data_buff.Length)
                If write_count = 0 Then Exit Do 'Ende
                f_write_stream.Write(data_buff, 0, write_count)
                total_count = total_count + write_count

                ' Progress is shown in units of 1000 bytes using integer division, so 5500 bytes
                ' shows 5.
                Lb_Info.Text = sFilename + "   ...   " + CStr(total_count \ 1000) + " " + xInfo(618) 'kb
                Lb_Info.Visible = True
                Lb_Info.Refresh()

                ' DoEvents keeps the form responsive, so a click on CmdCancel can set Cancel_flag
                ' before the next chunk is read.
                Application.DoEvents()
            Loop

            CmdCancel.Visible = False
            ' On cancel, the partial staging file stays in the program folder and the step fails.
            ' On success, the step moves to cLoad + 2.
            If Cancel_flag Then
                Lb_Info.Text = xInfo(564)
                Lb_Info.Visible = True
                Lb_Info.Refresh()
                Update_step = cFail
            Else 'vorbei : ok
                Update_step += 1
            End If

            Wait_ms(1000)

        Catch ex As Exception
            CmdCancel.Visible = False
            Update_step = cFail
            MsgBox(ex.Message)
        Finally
            'liberation du WebStream
            If f_write_stream IsNot Nothing Then f_write_stream.Close()
            If f_read_stream IsNot Nothing Then f_read_stream.Close()
            If get_stream IsNot Nothing Then get_stream.Close()
            If myWebResponse IsNot Nothing Then myWebResponse.Close()
        End Try

        update_busy = False
    End Sub

    ''' <summary>
    ''' Installs the staged copy made by DownloadFile. The staging name is rebuilt with the same
    ''' extension mapping. File.Replace swaps it over an existing file, and File.Move renames it
    ''' when no file exists yet, since Replace needs an existing destination. Success advances the
    ''' step; an IO error shows a message and fails the step.
    ''' </summary>
    Private Sub Replace_File(ByVal sFilename As String) 'new_Version -> aktual_Version 
        Dim fname As String
        Dim pathtr, oldext, newext As String
        Dim Arr(185) As String

        update_busy = True
        Try
            Arr(185) = System.IO.Path.GetFileNameWithoutExtension(sFilename) 'Ab .NET 2.0
            pathtr = System.IO.Path.GetExtension(sFilename) 'ex. .exe
            Select Case pathtr.ToLower 'Suffix in Kleinbuchstaben
                Case ".exe"
                    oldext = ".ex_"
                Case ".dat"
                    oldext = ".da_"
                Case ".dll"
                    oldext = ".dl_"
                Case ".pdf"
                    oldext = ".pd_"
                Case ".rtf"
                    oldext = ".rt_"
                Case ".txt"
                    oldext = ".tx_"
                Case ".mot"
                    oldext = ".mo_"
                Case ".png"
                    oldext = ".pn_"
                Case ".usr"
                    oldext = ".us_"
                Case Else
                    oldext = ""
            End Select

            newext = myPath + Arr(185) + oldext
            fname = myPath + sFilename
            If System.IO.File.Exists(fname) Then
                System.IO.File.Replace(newext, fname, Nothing)
            Else
                System.IO.File.Move(newext, fname)
            End If
            Update_step += 1

        Catch ex As Exception
            MsgBox("'" + sFilename + "'" + vbNewLine + vbNewLine + ex.Message + " ...  ", MsgBoxStyle.Exclamation)
            Update_step = cFail
        End Try
        update_busy = False
    End Sub

    ''' <summary>
    ''' Returns the text before the first ":=", or before "?=" when there is none, but only when at
    ''' least three characters precede it. Backslashes become slashes so GetFileName keeps just the
    ''' last segment: "sub\a.dll:=3;" gives "a.dll". A line with neither marker gives "".
    ''' </summary>
    Private Function Get_filename(ByVal line As String) As String
        Dim r As String = ""
        Dim idx As Integer
        Try
            If line.Contains(":=") Then
                idx = line.IndexOf(":=")
                If idx > 2 Then
                    r = line.Substring(0, idx).Trim
                End If
            ElseIf line.Contains("?=") Then
                idx = line.IndexOf("?=")
                If idx > 2 Then
                    r = line.Substring(0, idx).Trim
                End If
            End If
        Catch ex As Exception
        End Try
        ' Only the file name: a folder part would place the file outside the program folder.
        Return System.IO.Path.GetFileName(r.Replace("\", "/"))
    End Function

    ''' <summary>
    ''' Parses the text between the first ":=" (or "?=") and the first ";" as hexadecimal through
    ''' the "&amp;H" prefix, so ":=1A;" gives 26. It returns 0 when no ";" follows the marker or
    ''' when the conversion throws, and callers treat 0 as no valid version.
    ''' </summary>
    Private Function Get_version(ByVal line As String) As Short
        Dim r As Short = 0
        Dim idx1, idx2 As Integer
        Dim wert As String
        Try
            If line.Contains(":=") Then
                idx1 = line.IndexOf(":=")
                idx2 = line.IndexOf(";")
                If idx1 > 0 And idx2 > idx1 Then
                    wert = line.Substring(idx1 + 2, idx2 - idx1 - 2)
                    r = CShort("&H" + wert.Trim)
                End If
            ElseIf line.Contains("?=") Then
                idx1 = line.IndexOf("?=")
                idx2 = line.IndexOf(";")
                If idx1 > 0 And idx2 > idx1 Then
                    wert = line.Substring(idx1 + 2, idx2 - idx1 - 2)
                    r = CShort("&H" + wert.Trim)
                End If
            End If
        Catch ex As Exception
        End Try
        Return r
    End Function

    Private Sub CmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Close()
    End Sub

    Private Sub PnlMe_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseDown
        ' Dragging works only when the global movable is set. The press position inside PnlMe is
        ' stored as the grip offset.
        If Not movable Then Exit Sub

        MouseButton = e.Button
        CurrentPosition.X = e.X
        CurrentPosition.Y = e.Y

    End Sub

    Private Sub PnlMe_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseMove
        If Not movable Then Exit Sub

        ' Only a left-button drag moves the form; right-button moves do nothing.
        Select Case MouseButton
            Case Windows.Forms.MouseButtons.Left
                Me.Top = System.Windows.Forms.Cursor.Position.Y - CurrentPosition.Y
                Me.Left = System.Windows.Forms.Cursor.Position.X - CurrentPosition.X
            Case Windows.Forms.MouseButtons.Right
            Case Windows.Forms.MouseButtons.None
                Exit Sub
        End Select

    End Sub

    Private Sub PnlMe_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseUp
        If Not movable Then Exit Sub

        ' Clearing the button ends the drag, so moves made without a pressed button return early.
        MouseButton = Windows.Forms.MouseButtons.None
    End Sub
End Class
