''' <summary>
''' Assembles game-server launch arguments from the options ticked on frmRconMax and writes the
''' finished string into txtCPCommandLine, replacing its previous text. Each option is added only
''' when its checkbox is ticked, and text options also need a non-empty box.
''' </summary>
Module modLocalCP
    Public Sub Build_Command_Line()
        Dim sCommandLine As String

        sCommandLine = " "

        If frmRconMax.chkCPfs_savepath.Checked = True And frmRconMax.txtCPfs_savepath.Text <> "" Then
            ' Quoting the path keeps a value containing spaces as one argument; the net_ip,
            ' net_port and exec values below are appended unquoted.
            sCommandLine = sCommandLine & "+set fs_savepath """ & frmRconMax.txtCPfs_savepath.Text & """ "
        End If

        If frmRconMax.chkCPfs_game.Checked = True And frmRconMax.txtCPfs_game.Text <> "" Then
            sCommandLine = sCommandLine & "+set fs_game """ & frmRconMax.txtCPfs_game.Text & """ "
        End If

        If frmRconMax.chkCPDedicated.Checked = True Then
            ' Any choice other than exactly "Internet" yields dedicated 1, and any punkbuster
            ' choice other than "ON" yields 0.
            If frmRconMax.cmbCPdedicated.Text = "Internet" Then
                sCommandLine = sCommandLine & "+set dedicated 2 "
            Else
                sCommandLine = sCommandLine & "+set dedicated 1 "
            End If
        End If

        If frmRconMax.chkCPNetIP.Checked = True And frmRconMax.txtCPnet_ip.Text <> "" Then
            sCommandLine = sCommandLine & "+set net_ip " & frmRconMax.txtCPnet_ip.Text & " "
        End If

        If frmRconMax.chkCPNetPort.Checked = True And frmRconMax.txtCPnet_port.Text <> "" Then
            sCommandLine = sCommandLine & "+set net_port " & frmRconMax.txtCPnet_port.Text & " "
        End If

        If frmRconMax.chkCPsv_punkbuster.Checked = True Then
            If frmRconMax.cmbCPsv_punkbuster.Text = "ON" Then
                sCommandLine = sCommandLine & "+set sv_punkbuster 1 "
            Else
                sCommandLine = sCommandLine & "+set sv_punkbuster 0 "
            End If
        End If

        If frmRconMax.chkCPexec.Checked = True And frmRconMax.txtCPexec.Text <> "" Then
            sCommandLine = sCommandLine & "+exec " & frmRconMax.txtCPexec.Text & " "
        End If

        If frmRconMax.chkCPmap_rotate.Checked = True Then
            ' This is always the last token and the only one without a trailing space.
            sCommandLine = sCommandLine & "+map_rotate"
        End If

        frmRconMax.txtCPCommandLine.Text = sCommandLine
    End Sub

End Module
