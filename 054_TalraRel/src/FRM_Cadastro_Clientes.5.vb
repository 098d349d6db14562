' Loads one client record from the database into the client registration form. The method runs a
' stored procedure chosen by whether the key is a GUID or a number, copies each non-null column of
' the result into the matching text box, check box or combo box, and adjusts the city and
' observation layout from the city and municipality columns. It then fetches the client's current
' balance, the photo grid and, when the order-quote licence is on, the address grid, using the
' client code and store already written to the form. It returns True only when every step after
' the main query completes.
Option Explicit On


Imports TalraRel.FuncoesDados

Imports System.Linq
Imports System.Transactions
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Base
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex
Imports System.Data.SqlClient
Imports RalreTix.Models
Imports System.Web
Imports ProcPAF
Imports ClassesDraveDex.Modelos

Partial Public Class FRM_Cadastro_Clientes

    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Fills the form for client Codigo of store Loja and returns True on success; when TemGUID is
    ''' set, Codigo is sent as text to the GUID procedure, otherwise as a number. The balance and
    ''' address queries read txtCodigoCliente and txtLoja, so they depend on the main query having
    ''' filled those boxes first.
    ''' </summary>
    Private Function SelecionaRegistro(ByVal Codigo As String, ByVal TemGUID As Boolean, ByVal Loja As String) As Boolean

        ' False is the default result, so any exception caught below, and any early Exit Function,
        ' leaves the caller with False.
        SelecionaRegistro = False

        Cursor.Current = Cursors.WaitCursor

        ' Clearing the screen first matters because each column below is copied only when it is
        ' not null, so a null column leaves the cleared control instead of the previous client's
        ' value.
        Try

            'zera campos do painel Geral

            LimpaTxtTela()

            Dim dsDados As DataSet
            Dim Sql As String
            Dim ContRegistros As Integer

            ' The GUID procedure receives the key formatted as text; the other receives it as a
            ' number. Both take the store as a second numeric argument.
            If TemGUID Then
                Sql = "Execute Clientes_Seleciona_Registro_GUID " & Formata_Texto_Dados(Codigo) & "," & FuncoesDados.Formata_Numerico_Dados(Loja)
            Else
                Sql = "Execute Clientes_Seleciona_Registro " & Formata_Numerico_Dados(Codigo) & "," & Formata_Numerico_Dados(Loja)
            End If

            ' Only the first table of the returned dataset is used. If it has no rows the loop
            ' below never runs, and the method returns True with the screen still cleared.
            dsDados = ComCLS.RetornaDataSet(Config.ConexaoDados, Sql, Config.TemWEB, True)

            'pega o total de registros retornado da consulta 
            For ContRegistros = 0 To dsDados.Tables(0).Rows.Count - 1

                ' Every pass of the loop reads row 0 of the first table, so each field is taken
                ' from the first row the procedure returns.
                If Not IsDBNull(dsDados.Tables(0).Rows(0)("Operador")) Then
                    txtOperador.Text = Convert.ToString(dsDados.Tables(0).Rows(0)("Operador"))

                End If

                ' A value equal to "01/01/1900" is treated as no date and leaves the box empty;
                ' any other value is converted to a date.
                If Not IsDBNull(dsDados.Tables(0).Rows(0)("Data Atualização")) Then
                    If dsDados.Tables(0).Rows(0)("Data Atualização") = "01/01/1900" Then
                        txtDataAtualizacao.Text = ""
                    Else
                        ' The short date string is cut to at most 11 characters and trimmed before
                        ' it is shown.
                        txtDataAtualizacao.Text = Trim(Mid(Convert.ToDateTime(dsDados.Tables(0).Rows(0)("Data Atualização")).ToShortDateString(), 1, 11))
                    End If
                End If

                'codigo cliente
                If Not IsDBNull(dsDados.Tables(0).Rows(0)("Código Cliente")) Then
                    txtCodigoCliente.Text = Convert.ToString(dsDados.Tables(0).Rows(0)("Código Cliente"))
                End If

                'Homem
                If Not IsDBNull(dsDados.Tables(0).Rows(0)("Homem")) Then
                    ' The column is turned into text and then assigned to a Boolean property, so
                    ' VB converts the text to True or False; text it cannot convert raises an
                    ' exception that ends in the outer Catch.
                    chkHomem.Checked = Convert.ToString(dsDados.Tables(0).Rows(0)("Homem"))
                End If

                'Mala Direta
                If Not IsDBNull(dsDados.Tables(0).Rows(0)("Mala Direta")) Then
                    chkMalaDireta.Checked = Convert.ToString(dsDados.Tables(0).Rows(0)("Mala Direta"))
                End If

                'Nome Cliente
                If Not IsDBNull(dsDados.Tables(0).Rows(0)("Nome Cliente")) Then
                    txtNomeCliente.Text = Convert.ToString(dsDados.Tables(0).Rows(0)("Nome Cliente"))

                End If

                'endereço cliente
                If Not IsDBNull(dsDados.Tables(0).Rows(0)("Endereço")) Then

                    txtEndereco.Text = Convert.ToString(dsDados.Tables(0).Rows(0)("Endereço"))

                End If

                'Bairro
                If Not IsDBNull(dsDados.Tables(0).Rows(0)("Bairro")) Then
                    txtBairro.Text = Convert.ToString(dsDados.Tables(0).Rows(0)("Bairro"))

                End If

                'Estado
                If Not IsDBNull(dsDados.Tables(0).Rows(0)("Estado")) Then
                    cbEstado.Text = Convert.ToString(dsDados.Tables(0).Rows(0)("Estado"))
                End If

                'Cidade
                If Not IsDBNull(dsDados.Tables(0).Rows(0)("Cidade")) Then
                    txtCidade.Text = Convert.ToString(dsDados.Tables(0).Rows(0)("Cidade"))
                End If

                'fiscal
                If Not IsDBNull(dsDados.Tables(0).Rows(0)("IBGE Municipio")) And Not IsDBNull(dsDados.Tables(0).Rows(0)("IBGE UF")) Then
                    ' When both IBGE columns are present, txtCidade is overwritten with the IBGE
                    ' municipality value and its label reads in black; this replaces the plain
                    ' city text set just above.
                    txtObservacao.Width = 256
                    txtCidade.Visible = True
                    lblCidade.Visible = True

                    txtCidade.Text = CType(dsDados.Tables(0).Rows(0)("IBGE Municipio"), String)
                    lblCidade.Text = "IBGE Município"
                    lblCidade.ForeColor = Color.Black
                Else
                    ' Without both IBGE codes the city box stays visible, with a red label marking
                    ' the city for correction.
                    txtObservacao.Width = 256
                    lblCidade.Text = "Cidade a Corrigir"
                    lblCidade.ForeColor = Color.Red
                    txtCidade.Visible = True
                    lblCidade.Visible = True
                End If

                'Cidade 
                If Not IsDBNull(dsDados.Tables(0).Rows(0)("Cidade")) And txtCidade.Text <> "" Then
                    ' The city combo is matched by exact text against the Cidade column, not
                    ' against the IBGE value now held in txtCidade.
                    cbCidade.SelectedIndex = cbCidade.FindStringExact(Convert.ToString(dsDados.Tables(0).Rows(0)("Cidade")))
                    If txtCidade.Text = "" And cbEstado.SelectedValue > 0 Then
                        cbCidade.SelectedValue = -1
                    End If
                Else
                    ' With no city, or an empty txtCidade, the combo goes to its first entry when
                    ' the selected state value is 0 and is cleared otherwise.
                    If cbEstado.SelectedValue = 0 Then
                        cbCidade.SelectedIndex = 0
                    Else
                        cbCidade.SelectedIndex = -1

                        cbCidade.SelectedValue = -1
                    End If

                    ' This branch hides the city box and label and doubles the observation box
                    ' from 256 to 512, which undoes the visibility set in the IBGE block above.
                    txtObservacao.Width = 512
                    txtCidade.Visible = False
                    lblCidade.Visible = False
                End If

                'cep
                If Not IsDBNull(dsDados.Tables(0).Rows(0)("CEP")) Then

                        txtCEP.Text = Convert.ToString(dsDados.Tables(0).Rows(0)("CEP"))

                End If

                'ddd
                If Not IsDBNull(dsDados.Tables(0).Rows(0)("DDD")) Then
                    txtDDD.Text = Convert.ToString(dsDados.Tables(0).Rows(0)("DDD"))
                End If

                'telefone
                If Not IsDBNull(dsDados.Tables(0).Rows(0)("Telefone")) Then
                    txtTelefone.Text = Convert.ToString(dsDados.Tables(0).Rows(0)("Telefone"))
                End If

                'fax
                If Not IsDBNull(dsDados.Tables(0).Rows(0)("Fax")) Then
                    txtFax.Text = Convert.ToString(dsDados.Tables(0).Rows(0)("Fax"))

                End If

                'tipo
                If Not IsDBNull(dsDados.Tables(0).Rows(0)("Tipo")) Then
                    txtTipoCliente.Text = Convert.ToString(dsDados.Tables(0).Rows(0)("Tipo"))

                End If

                'Tipo Pessoa (Fisica/Juridica)
                If Not IsDBNull(dsDados.Tables(0).Rows(0)("Tipo_Pessoa")) Then
                    ' The stored number is used directly as a list position: 0 picks the first
                    ' entry and 1 the second. A value outside the list raises an exception.
                    cbTipoPessoa.SelectedIndex = CType(dsDados.Tables(0).Rows(0)("Tipo_Pessoa"), Integer)
                Else
                    cbTipoPessoa.SelectedIndex = -1
                End If

                'cheque sem fundo
                If Not IsDBNull(dsDados.Tables(0).Rows(0)("Cheque Sem Fundo")) Then
                    chkChequeSemFundo.Checked = Convert.ToString(dsDados.Tables(0).Rows(0)("Cheque Sem Fundo"))

                End If

                'Numerico
                If Not IsDBNull(dsDados.Tables(0).Rows(0)("Numero")) Then
                    txtNumerico.Text = Convert.ToString(dsDados.Tables(0).Rows(0)("Numero"))

                End If

                'Complemento
                If Not IsDBNull(dsDados.Tables(0).Rows(0)("Complemento")) Then
                    txtComplemento.Text = Convert.ToString(dsDados.Tables(0).Rows(0)("Complemento"))

                End If

                'Data Nascimento
                cbDia.SelectedIndex = -1
                ' Day, month and year are reset first, so a null birth date or one equal to
                ' "01/01/1900" leaves all three blank.
                cbMes.SelectedIndex = -1
                cbAno.SelectedIndex = -1

                If Not IsDBNull(dsDados.Tables(0).Rows(0)("Data Nascimento")) Then

                    ' Like the other dates, the sentinel value "01/01/1900" counts as no birth
                    ' date.
                    If dsDados.Tables(0).Rows(0)("Data Nascimento") <> "01/01/1900" Then

                        Dim dataNascimento As DateTime = dsDados.Tables(0).Rows(0)("Data Nascimento")

                        ' Day and month map straight to list positions: a birth date of 15 March
                        ' selects index 15 in cbDia and index 3 in cbMes. Index 0 is never chosen
                        ' by this mapping.
                        cbDia.SelectedIndex = dataNascimento.Day
                        cbMes.SelectedIndex = dataNascimento.Month
                        ' The year is found by its text, so a year missing from the list gives -1
                        ' and leaves the year blank.
                        cbAno.SelectedIndex = cbAno.FindStringExact(Convert.ToString(dataNascimento.Year))

                    End If

                End If

                If Not IsDBNull(dsDados.Tables(0).Rows(0)("Codigo_Regiao")) Then
                    ' The null test uses the region code, but the selection is made by the exact
                    ' text of the region name column.
                    cbRegiao.SelectedIndex = cbRegiao.FindStringExact(Convert.ToString(dsDados.Tables(0).Rows(0)("Nome_Regiao")))
                Else
                    cbRegiao.SelectedIndex = -1
                End If

                'DDD_Celular
                If Not IsDBNull(dsDados.Tables(0).Rows(0)("DDD_Celular")) Then
                    txtDDDCelular.Text = Convert.ToString(dsDados.Tables(0).Rows(0)("DDD_Celular"))
                End If

                'Telefone_Celular
                If Not IsDBNull(dsDados.Tables(0).Rows(0)("Telefone_Celular")) Then
                    txtTelefoneCelular.Text = Convert.ToString(dsDados.Tables(0).Rows(0)("Telefone_Celular"))
                End If

                'DDD_Comercial
                If Not IsDBNull(dsDados.Tables(0).Rows(0)("DDD_Comercial")) Then
                    txtDDDComercial.Text = Convert.ToString(dsDados.Tables(0).Rows(0)("DDD_Comercial"))
                End If

                'Telefone_Comercial
                If Not IsDBNull(dsDados.Tables(0).Rows(0)("Telefone_Comercial")) Then
                    txtTelefoneComercial.Text = Convert.ToString(dsDados.Tables(0).Rows(0)("Telefone_Comercial"))
                End If


                'Email_Alternativo
                If Not IsDBNull(dsDados.Tables(0).Rows(0)("Email_Alternativo")) Then
                    txtEmailAlternativo.Text = Convert.ToString(dsDados.Tables(0).Rows(0)("Email_Alternativo"))
                End If

                'Contato_Comercial
                If Not IsDBNull(dsDados.Tables(0).Rows(0)("Contato_Comercial")) Then
                    txtContato.Text = Convert.ToString(dsDados.Tables(0).Rows(0)("Contato_Comercial"))
                End If

                'DDD_FAX
                If Not IsDBNull(dsDados.Tables(0).Rows(0)("DDD_FAX")) Then
                    txtDDDFax.Text = Convert.ToString(dsDados.Tables(0).Rows(0)("DDD_FAX"))
                End If

                'Observação
                If Not IsDBNull(dsDados.Tables(0).Rows(0)("Observação")) Then
                    txtObservacao.Text = Convert.ToString(dsDados.Tables(0).Rows(0)("Observação"))
                End If


                'rg
                If Not IsDBNull(dsDados.Tables(0).Rows(0)("RG")) Then
                    txtRG.Text = Convert.ToString(dsDados.Tables(0).Rows(0)("RG"))
                End If

                'cpf
                If Not IsDBNull(dsDados.Tables(0).Rows(0)("CPF")) Then
                    txtCPF.Text = Convert.ToString(dsDados.Tables(0).Rows(0)("CPF"))
                End If

                'CNPJ/CGC
                If Not IsDBNull(dsDados.Tables(0).Rows(0)("CGC")) Then
                    txtCNPJ.Text = Convert.ToString(dsDados.Tables(0).Rows(0)("CGC"))
                End If

                'ie
                If Not IsDBNull(dsDados.Tables(0).Rows(0)("Inscrição Estadual")) Then
                    txtIE.Text = Convert.ToString(dsDados.Tables(0).Rows(0)("Inscrição Estadual"))
                End If

                'email
                If Not IsDBNull(dsDados.Tables(0).Rows(0)("E-mail")) Then
                    ' The e-mail is shown in lower case, whatever case is stored.
                    txtEmail.Text = Convert.ToString(dsDados.Tables(0).Rows(0)("E-mail")).ToLower
                End If

                'www
                If Not IsDBNull(dsDados.Tables(0).Rows(0)("www")) Then
                    txtWWW.Text = Convert.ToString(dsDados.Tables(0).Rows(0)("www"))
                End If

                'cartao de credito 
                If Not IsDBNull(dsDados.Tables(0).Rows(0)("Cartão de Crédito")) Then
                    txtCartaoCredito.Text = Convert.ToString(dsDados.Tables(0).Rows(0)("Cartão de Crédito"))
                End If

                'numero cartao de credito 
                If Not IsDBNull(dsDados.Tables(0).Rows(0)("Nº Cartão")) Then
                    txtNumeroCartaoCredito.Text = Convert.ToString(dsDados.Tables(0).Rows(0)("Nº Cartão"))
                End If

                'loja
                If Not IsDBNull(dsDados.Tables(0).Rows(0)("Loja")) Then
                    txtLoja.Text = Convert.ToString(dsDados.Tables(0).Rows(0)("Loja"))
                End If

                'Desconto
                If Not IsDBNull(dsDados.Tables(0).Rows(0)("Desconto")) Then
                    ' FormatNumber gives two decimal places in the current culture, so a stored 5
                    ' is shown as 5 with two zero decimals.
                    txtDesconto.Text = FormatNumber(Convert.ToString(dsDados.Tables(0).Rows(0)("Desconto")), 2)
                End If

                '30/07/2021
                'Fidelidade
                If Not IsDBNull(dsDados.Tables(0).Rows(0)("Fidelidade")) Then
                    chkFidelidade.Checked = Convert.ToString(dsDados.Tables(0).Rows(0)("Fidelidade"))
                End If


                'Taxa Entrega
                If Not IsDBNull(dsDados.Tables(0).Rows(0)("Taxa Entrega")) Then
                    txtTaxaEntrega.Text = FormatNumber(Convert.ToString(dsDados.Tables(0).Rows(0)("Taxa Entrega")), 2)
                End If

                'Pontos
                If Not IsDBNull(dsDados.Tables(0).Rows(0)("Pontos")) Then
                    txtPontosAtuais.Text = Convert.ToString(dsDados.Tables(0).Rows(0)("Pontos"))
                End If

                'Pontos Acumulados
                If Not IsDBNull(dsDados.Tables(0).Rows(0)("Pontos Acumulados")) Then
                    txtPontosAcumulados.Text = Convert.ToString(dsDados.Tables(0).Rows(0)("Pontos Acumulados"))
                End If


                'visitas
                If Not IsDBNull(dsDados.Tables(0).Rows(0)("Visitas")) Then
                    txtNoVisitas.Text = Convert.ToString(dsDados.Tables(0).Rows(0)("Visitas"))
                End If

                'Última Visita
                If Not IsDBNull(dsDados.Tables(0).Rows(0)("Última Visita")) Then
                    If dsDados.Tables(0).Rows(0)("Última Visita") = "01/01/1900" Then
                        txtUltimaVisita.Text = ""
                    Else
                        txtUltimaVisita.Text = Trim(Mid(Convert.ToDateTime(dsDados.Tables(0).Rows(0)("Última Visita")).ToShortDateString(), 1, 11))
                    End If
                End If


                'nao aceita pendura
                If Not IsDBNull(dsDados.Tables(0).Rows(0)("Não aceitar Pendura")) Then
                    chkNaoAceitarPendura.Checked = Convert.ToString(dsDados.Tables(0).Rows(0)("Não aceitar Pendura"))
                End If

                'limite pendura
                If Not IsDBNull(dsDados.Tables(0).Rows(0)("Limite")) Then
                    txtLimitePendura.Text = FormatNumber(Convert.ToString(dsDados.Tables(0).Rows(0)("Limite")), 2)
                End If


                'Codigo Externo
                If Not IsDBNull(dsDados.Tables(0).Rows(0)("Código Externo")) Then
                    txtCodigoExterno.Text = Convert.ToString(dsDados.Tables(0).Rows(0)("Código Externo"))
                End If

                'Observação Bloqueio
                If Not IsDBNull(dsDados.Tables(0).Rows(0)("Observação Bloqueio")) Then
                    txtObservacao_Bloqueio.Text = Convert.ToString(dsDados.Tables(0).Rows(0)("Observação Bloqueio"))
                End If

                If Not IsDBNull(dsDados.Tables(0).Rows(0)("Cliente Especial")) Then
                    chkClienteEspecial.Checked = Convert.ToString(dsDados.Tables(0).Rows(0)("Cliente Especial"))
                End If

                If Not IsDBNull(dsDados.Tables(0).Rows(0)("Texto Sugestão")) Then
                    txtTextoClienteEspecial.Text = Convert.ToString(dsDados.Tables(0).Rows(0)("Texto Sugestão"))
                End If

                If Not IsDBNull(dsDados.Tables(0).Rows(0)("Código Segurança Cartão")) Then
                    txtCodSegurancaCartao.Text = Convert.ToString(dsDados.Tables(0).Rows(0)("Código Segurança Cartão"))
                End If

                If Not IsDBNull(dsDados.Tables(0).Rows(0)("Validade Cartão")) Then
                    txtValidadeCartao.Text = Convert.ToString(dsDados.Tables(0).Rows(0)("Validade Cartão"))
                End If

                If Not IsDBNull(dsDados.Tables(0).Rows(0)("Tipo Midia")) Then
                    cbTipoMidia.Text = Convert.ToString(dsDados.Tables(0).Rows(0)("Tipo Midia"))
                End If

                If Not IsDBNull(dsDados.Tables(0).Rows(0)("Tipo Moradia")) Then
                    cbTipoMoradia.Text = Convert.ToString(dsDados.Tables(0).Rows(0)("Tipo Moradia"))
                End If

                If Not IsDBNull(dsDados.Tables(0).Rows(0)("Contador CEP")) Then
                    txtContadorCEP.Text = Convert.ToString(dsDados.Tables(0).Rows(0)("Contador CEP"))
                End If

                If Not IsDBNull(dsDados.Tables(0).Rows(0)("CNPJ Empresa")) Then
                    txtCNPJEmpresa.Text = Convert.ToString(dsDados.Tables(0).Rows(0)("CNPJ Empresa"))
                End If

                If Not IsDBNull(dsDados.Tables(0).Rows(0)("Nome Empresa")) Then
                    txtNomeEmpresa.Text = Convert.ToString(dsDados.Tables(0).Rows(0)("Nome Empresa"))
                End If


                If Not IsDBNull(dsDados.Tables(0).Rows(0)("Código Setor Empresa")) Then
                    txtCodigoSetorEmpresa.Text = Convert.ToString(dsDados.Tables(0).Rows(0)("Código Setor Empresa"))
                End If


                If Not IsDBNull(dsDados.Tables(0).Rows(0)("Nome Setor Empresa")) Then
                    txtNomeSetorEmpresa.Text = Convert.ToString(dsDados.Tables(0).Rows(0)("Nome Setor Empresa"))
                End If

                If Not IsDBNull(dsDados.Tables(0).Rows(0)("Código Tipo Funcionário")) Then
                    txtCodigoTipoFuncionario.Text = Convert.ToString(dsDados.Tables(0).Rows(0)("Código Tipo Funcionário"))
                End If


                If Not IsDBNull(dsDados.Tables(0).Rows(0)("Nome Tipo Funcionário")) Then
                    txtNomeTipoFuncionario.Text = Convert.ToString(dsDados.Tables(0).Rows(0)("Nome Tipo Funcionário"))
                End If

                If Not IsDBNull(dsDados.Tables(0).Rows(0)("Numero Cracha")) Then
                    txtNumeroCracha.Text = Convert.ToString(dsDados.Tables(0).Rows(0)("Numero Cracha"))
                End If

                'busca saldo cliente
                If Not ComCLS.ProcuraCampoBD1("Saldo Atual", Config.ConexaoDados, "Execute Conta_Corrente_Seleciona_Saldo " & Formata_Numerico_Dados(txtCodigoCliente.Text) & "," & Formata_Numerico_Dados(txtLoja.Text), Config.TemWEB, True) Then
                    ' If the balance lookup fails, the method returns False at this point. Fields
                    ' already filled stay on screen, and the photo and address grids are not
                    ' loaded.
                    SelecionaRegistro = False
                    Exit Function
                Else
                    ' On success the balance found by the lookup is read from ComCLS.Retorno1,
                    ' converted to a number and formatted as a price.
                    txtSaldoAtual.Text = FormataPreco(CDblMister(ComCLS.Retorno1))
                End If

                '19/07/2018
                'cpf na nota
                If Not IsDBNull(dsDados.Tables(0).Rows(0)("SolicitarCPFNota")) Then
                    ' Like the person type, the stored value is used directly as the list position
                    ' of cbCPFNota.
                    cbCPFNota.SelectedIndex = CType(dsDados.Tables(0).Rows(0)("SolicitarCPFNota"), Integer)
                Else
                    cbCPFNota.SelectedIndex = -1

                End If

                'fidelidade web
                If Not IsDBNull(dsDados.Tables(0).Rows(0)("FidelidadeWeb")) Then
                    chkFidelidadeWeb.Checked = Convert.ToString(dsDados.Tables(0).Rows(0)("FidelidadeWeb"))
                End If

                'cpf nota fiscal fidelidade
                If Not IsDBNull(dsDados.Tables(0).Rows(0)("CpfNoCupomFiscalFidelidade")) Then
                    chkCpfNoCupomFiscalFidelidade.Checked = Convert.ToString(dsDados.Tables(0).Rows(0)("CpfNoCupomFiscalFidelidade"))
                End If



                'Time Futebol
                If Not IsDBNull(dsDados.Tables(0).Rows(0)("NomeTimeFutebol")) Then
                    txtNomeTimeFutebol.Text = Convert.ToString(dsDados.Tables(0).Rows(0)("NomeTimeFutebol"))
                End If

                Try

                    ' Photos come from a separate photo connection. Any error here is swallowed,
                    ' so a photo failure never changes the result. The store argument here is the
                    ' Loja parameter, not txtLoja.
                    GridControl1.DataSource = ComCLS.CarregaGridTotalFotos(Config.ConexaoDadosFotos, "Execute Fotos_Select " & Formata_Numerico_Dados(txtCodigoCliente.Text) & "," & Util.Conversoes.Converters.Formata_Numerico_Dados(Loja), Config.TemWEB).Tables(0)

                Catch ex As Exception
                End Try

                '13/06/2018
                'pedido-orcamento

                'endereco 
                If Config.Licenca_PedidoOrcamento = True Then
                    'consulta cliente endereço
                    If Not CarregaGridTotalLocal(ClassesDraveDex.Configuracoes.Config.ConexaoDados, gridControlEnderecos, "Clientes_Endereco_Carrega_Grade " & Util.Numero.banco(Loja, False) & ", " & Util.Numero.banco(txtCodigoCliente.Text, False) & ", 0", Config.TemWEB) Then
                        ' The address grid is loaded only when the order-quote licence is on; a
                        ' failed load returns False and skips the final True.
                        SelecionaRegistro = False
                        Exit Function
                    End If
                End If

            Next ContRegistros

            'depois de carregar os enderecos, 
            SelecionaRegistro = True

        Catch ex As Exception
            ' An exception shows an error message and records it, and the result keeps its initial
            ' False.
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally

            ' Finally runs on every exit, including the Exit Function paths, so the wait cursor is
            ' always restored.
            Cursor.Current = Cursors.Default
        End Try

    End Function

End Class
