''' <summary>
''' Builds a game-server launch command line from the options on frmRconMax and writes it into the
''' command-line text box. A switch is added only when its check box is ticked, and a text option is
''' added only when its field is also non-empty.
''' </summary>
Module modLocalCP
    Public Sub Build_Command_Line()
        ' Starts with a single space, so the finished line always begins with a space, and is just
        ' " " when nothing is selected.
        Dim strCommand_Line As String = " "

        ' Save path and game values are wrapped in double quotes (Chr(34)) so that values with
        ' spaces stay one argument. The net_ip, net_port and exec values below are not quoted.
        If (frmRconMax.chkCPfs_savepath.Checked = True) And (frmRconMax.txtCPfs_savepath.Text <> "") Then strCommand_Line = strCommand_Line + "+set fs_savepath " & Chr(34) & frmRconMax.txtCPfs_savepath.Text & Chr(34) & " "
        If (frmRconMax.chkCPfs_game.Checked = True) And (frmRconMax.txtCPfs_game.Text <> "") Then strCommand_Line = strCommand_Line + "+set fs_game " & Chr(34) & frmRconMax.txtCPfs_game.Text & Chr(34) & " "
        If (frmRconMax.chkCPDedicated.Checked = True) Then
            ' Only the exact text "Internet" gives dedicated 2. Any other selection, including an
            ' empty one, gives 1.
            If frmRconMax.cmbCPdedicated.Text = "Internet" Then
                strCommand_Line = strCommand_Line + "+set dedicated 2 "
            Else
                strCommand_Line = strCommand_Line + "+set dedicated 1 "
            End If
        End If

        If (frmRconMax.chkCPNetIP.Checked = True) And (frmRconMax.txtCPnet_ip.Text <> "") Then strCommand_Line = strCommand_Line + "+set net_ip " & frmRconMax.txtCPnet_ip.Text & " "
        If (frmRconMax.chkCPNetPort.Checked = True) And (frmRconMax.txtCPnet_port.Text <> "") Then strCommand_Line = strCommand_Line + "+set net_port " & frmRconMax.txtCPnet_port.Text & " "
        If (frmRconMax.chkCPsv_punkbuster.Checked = True) Then
            ' Only the exact text "ON" gives 1. Any other text gives 0.
            If (frmRconMax.cmbCPsv_punkbuster.Text = "ON") Then
                strCommand_Line = strCommand_Line + "+set sv_punkbuster 1 "
            Else
                strCommand_Line = strCommand_Line + "+set sv_punkbuster 0 "
            End If
        End If
        If (frmRconMax.chkCPexec.Checked = True) And (frmRconMax.txtCPexec.Text <> "") Then strCommand_Line = strCommand_Line + "+exec " & frmRconMax.txtCPexec.Text & " "
        ' Added last and with no trailing space, because map_rotate takes no value.
        If (frmRconMax.chkCPmap_rotate.Checked = True) Then strCommand_Line = strCommand_Line + "+map_rotate"
        frmRconMax.txtCPCommandLine.Text = strCommand_Line

    End Sub
End Module
