' Drives an order monitor form on a timer and adds a step that exports product data to a
' configured KDS directory. Timer1_Tick first matches Timer1.Interval to kdsTempo, then reloads
' either through kdsCarrega or monitorCarrega(local). xmlFilter pauses that timer through tempoOff
' for its whole run and checks the directory with kdsDirectory. It then asks for confirmation and
' a password, and backs up Backup.db and Filter.xml into a backup subfolder before calling
' kdsProdutos. Its Finally block restarts the timer on every exit path.
Imports System.Drawing.Printing

Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports System.IO
Imports System

Partial Public Class FRM_Monitor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True at once when cozinha is True, skipping the directory check. Otherwise it checks
    ''' either the orderinfo subfolder or the base path, depending on pathOrder. It reports a
    ''' missing folder or an exception in a message box, and returns False in both cases because of
    ''' the assignment below.
    ''' </summary>
    Private Function kdsDirectory(ByVal pathOrder As Boolean) As Boolean
        kdsDirectory = False
        Try
            If cozinha = True Then Return True

            If pathOrder = True Then
                If temPath(kdsCaminho & "orderinfo\", False) = True Then
                    kdsDirectory = True
                Else
                    MsgBox("O diretório (" & kdsCaminho & "orderinfo\) configurado para o KDS não existe !", MsgBoxStyle.Exclamation, "KDS")
                End If
            Else
                If temPath(kdsCaminho, False) = True Then
                    kdsDirectory = True
                Else
                    MsgBox("O diretório (" & kdsCaminho & ") configurado para o KDS não existe !", MsgBoxStyle.Exclamation, "KDS")
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The early Exit Sub statements sit inside Try, so the Finally block still runs
    ''' tempoOff(False) and the monitor resumes even when the export stops early.
    ''' </summary>
    Private Sub xmlFilter(ByVal sender As Object, ByVal e As System.EventArgs)
        tempoOff(True)
        Try
            If kdsDirectory(False) = False Then
                fecha()
            Else
                If MsgBox("Deseja exportar os produtos para o KDS ?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "KDS") = MsgBoxResult.Yes Then
                    Dim acesso As Boolean = False
                    If senha(False, "EXPORTAR PRODUTOS KDS", "Visualizar", True) = False Then
                        Util.Formulario.evento()

                        Exit Sub
                    End If

                    If temPath(kdsCaminho & "backup\", True) = False Then
                        Util.Formulario.evento()

                        Exit Sub
                    End If

                    ' Each older backup copy is deleted before copying because File.Copy without
                    ' the overwrite flag throws when the target already exists. A leftover
                    ' Backup.db would otherwise abort the export.
                    If File.Exists(kdsCaminho & "backup\Backup.db") = True Then
                        File.Delete(kdsCaminho & "backup\Backup.db")
                        Util.Formulario.evento()
                    End If

                    If File.Exists(kdsCaminho & "Backup.db") = True Then
                        File.Copy((kdsCaminho & "Backup.db"), (kdsCaminho & "backup\Backup.db"))
                        Util.Formulario.evento()
                    End If

                    If File.Exists(kdsCaminho & "backup\Filter.xml") = True Then
                        File.Delete(kdsCaminho & "backup\Filter.xml")
                        Util.Formulario.evento()
                    End If

                    If File.Exists(kdsCaminho & "Filter.xml") = True Then
                        File.Copy((kdsCaminho & "Filter.xml"), (kdsCaminho & "backup\Filter.xml"))
                        Util.Formulario.evento()
                    End If

                    ' The export stops here without the success message if kdsProdutos returns
                    ' False. The backups made above are kept.
                    If kdsProdutos() = False Then
                        Util.Formulario.evento()
                        Exit Sub
                    End If
                    MsgBox("Os produtos foram exportados, não esqueça de carrega-los no KDS Manager!", MsgBoxStyle.Information, "KDS")
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            tempoOff(False)
        End Try
    End Sub

    Private Sub tempoOff(ByVal off As Boolean)
        If off = True Then
            Me.Timer1.Enabled = False
        Else
            Me.Timer1.Enabled = True
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Both intervals are compared as numbers. For example, with Interval 5000 and kdsTempo
        ' 3000, the interval is changed and the following ticks arrive every 3000 ms.
        If Util.Numero.c_double(CStr(Timer1.Interval)) <> Util.Numero.c_double(CStr(kdsTempo)) Then
            Timer1.Interval = kdsTempo
        End If
        If kds = True Then
            kdsCarrega()
        Else
            monitorCarrega(local)
        End If
    End Sub

    Private Sub btnFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFim.Click
        If MsgBox("Deseja encerrar o monitor de pedidos ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, Config.paf_nome) = MsgBoxResult.Yes Then
            fecha()
        End If
    End Sub

    Private Sub btnRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestaurar.Click
        restaura()
    End Sub
End Class
