' Prints product labels and text tickets on a networked label printer by calling the native
' genericlib.dll through Declare imports. The caller first sets the public text fields, then calls
' MontarLayoutEtiqueta with a layout name, the INI file that names the printer, and a flag that
' only layout "Modelo 10" reads. Every layout branch runs the same sequence: open the port on a
' UNC path built from the INI, call setup, send a GAP command, clear the buffer, place text and
' barcodes at fixed coordinates, print, and close the port. None of the drawing calls takes a port
' handle, so they all act on whatever openport last opened, and the order of calls matters.
Namespace ClassesMisterChefNet
''' <summary>
''' Holds the label data and builds one print job per call; an instance can be reused by changing
''' the fields between calls.
''' </summary>
Public Class ImpressoraCodigoBarrasBematechLB1000
    ''' <summary>
    ''' Label content, set by the caller before MontarLayoutEtiqueta. codigoProduto feeds the
    ''' barcodes in "Modelo 3" to "Modelo 10", nomeProduto the name line in every layout except
    ''' "Modelo 5" and "Modelo 6", precoVenda the "R$ " price line, and observacao, textoItem and
    ''' rodape only the "Ticket1a1" layout.
    ''' </summary>
    Public codigoProduto As String
    Public nomeProduto As String
    Public precoVenda As String
    Public quantidade As String
    Public observacao As String
    Public rodape As String
    Public textoItem As String

    ''' <summary>
    ''' Imports from genericlib.dll. Every argument to the routines called below is passed as a
    ''' String, so coordinates and sizes are written as numeric text such as "100" rather than as
    ''' integers.
    ''' </summary>
    Private Declare Sub openport Lib "genericlib.dll" (ByVal PrinterName As String)
    Private Declare Sub closeport Lib "genericlib.dll" ()
    Private Declare Sub sendcommand Lib "genericlib.dll" (ByVal command As String)
    Private Declare Sub setup Lib "genericlib.dll" (ByVal LabelWidth As String, ByVal LabelHeight As String, ByVal Speed As String, ByVal Density As String, ByVal Sensor As String, ByVal Vertical As String, ByVal Offset As String)
    Private Declare Sub downloadpcx Lib "genericlib.dll" (ByVal Filename As String, ByVal ImageName As String)
    Private Declare Sub barcode Lib "genericlib.dll" (ByVal X As String, ByVal Y As String, ByVal CodeType As String, ByVal Height As String, ByVal Readable As String, ByVal rotation As String, ByVal Narrow As String, ByVal Wide As String, ByVal Code As String)
    Private Declare Sub printerfont Lib "genericlib.dll" (ByVal X As String, ByVal Y As String, ByVal FontName As String, ByVal rotation As String, ByVal Xmul As String, ByVal Ymul As String, ByVal Content As String)
    Private Declare Sub clearbuffer Lib "genericlib.dll" ()
    Private Declare Sub printlabel Lib "genericlib.dll" (ByVal NumberOfSet As String, ByVal NumberOfCopy As String)
    Private Declare Sub formfeed Lib "genericlib.dll" ()
    Private Declare Sub nobackfeed Lib "genericlib.dll" ()
    Private Declare Sub windowsfont Lib "genericlib.dll" (ByVal X As Integer, ByVal Y As Integer, ByVal fontheight As Integer, ByVal rotation As Integer, ByVal fontstyle As Integer, ByVal fontunderline As Integer, ByVal FaceName As String, ByVal TextContent As String)

    ''' <summary>
    ''' Selects a layout by exact name and sends one print job for it. Names are case-sensitive
    ''' string matches, and a name that matches no Case falls through the Select without opening the
    ''' port or printing anything.
    ''' </summary>
    Public Sub MontarLayoutEtiqueta(ByVal modeloEtiqueta As String, ByVal arquivoINI As String, ByVal imprimirPreco As Boolean)
        ' Both printer values come from the "IMPRESSORA CODIGO BARRAS" section of arquivoINI, keys
        ' "Modelo" and "Maquina", with an empty third argument. They are read before the layout is
        ' checked, so the INI is read even when the name matches no layout.
        Dim modeloImpressora As String = Configuracoes.Config.LeDadoArquivoIni("IMPRESSORA CODIGO BARRAS", "Modelo", "", arquivoINI)
        Dim maquinaImpressora As String = Configuracoes.Config.LeDadoArquivoIni("IMPRESSORA CODIGO BARRAS", "Maquina", "", arquivoINI)

        Dim composicao As String = String.Empty
        Dim hriBarCode As String = String.Empty

        ' Each branch below is self-contained: it opens the port, configures it, draws and closes
        ' it. A new layout has to repeat the whole sequence. Nothing here catches exceptions, so a
        ' failure after openport skips the closeport at the end of that branch.
        Select Case modeloEtiqueta
            Case "Modelo 1"

                ' The printer is addressed as a UNC share name, for example Maquina "PC1" and
                ' Modelo "ETIQ" give "\\PC1\ETIQ".
                openport("\\" & maquinaImpressora & "\" & modeloImpressora)

                Dim A1 As String = "800"
                Dim A2 As String = "25"
                Dim A3 As String = "4"
                Dim A4 As String = "10"
                Dim A5 As String = "1"
                Dim A6 As String = "0"
                Dim A7 As String = "0"
                ' Arguments map by position to LabelWidth, LabelHeight, Speed, Density, Sensor,
                ' Vertical and Offset. This layout uses width "800", and A5 passes "1" to Sensor,
                ' where "Modelo 5" and later pass "0".
                setup(A1, A2, A3, A4, A5, A6, A7)

                Dim GAP As String = "GAP 1,0"

                ' GAP is sent after setup and before clearbuffer, so the gap setting is in place
                ' before any drawing is buffered. clearbuffer then drops anything left from an
                ' earlier job before new items are placed.
                sendcommand(GAP)
                clearbuffer()

                Dim B1 As String = "420"
                Dim B2 As String = "0"
                Dim B3 As String = "1"
                Dim B4 As String = "0"
                Dim B5 As String = "1"
                Dim B6 As String = "1"

                ' printerfont arguments map by position to X, Y, FontName, rotation, Xmul and
                ' Ymul, followed by the text. Here the name is drawn at X "420", Y "0", with
                ' FontName "1" and both multipliers "1".
                printerfont(B1, B2, B3, B4, B5, B6, nomeProduto)

                Dim B21 As String = "420"
                Dim B22 As String = "20"
                Dim B23 As String = "1"
                Dim B24 As String = "0"
                Dim B25 As String = "1"
                Dim B26 As String = "1"

                ' The price is used as given, with only "R$ " in front; no number formatting is
                ' applied, so precoVenda must already hold the text to be shown.
                Dim B27 As String = "R$ " & precoVenda
                printerfont(B21, B22, B23, B24, B25, B26, B27)


                '*** print command ***
                Dim E1 As String = "1"
                Dim E2 As String = "1"
                ' NumberOfSet "1" and NumberOfCopy "1" send a single label. This call starts the
                ' print, so every drawing call has to come before it.
                printlabel(E1, E2)

                ' Releases the port opened at the start of this branch; the next call to
                ' MontarLayoutEtiqueta opens it again.
                closeport()

            ' Same two text lines as "Modelo 1", but on width "100" setup, with FontName "5" and
            ' the price at Y "70" below the name at Y "15". No barcode is drawn.
            Case "Modelo 2"
                Dim A1 As String = "\\" & maquinaImpressora & "\" & modeloImpressora
                openport(A1)
                Dim A11 As String = "100"
                Dim A12 As String = "25"
                Dim A13 As String = "4"
                Dim A14 As String = "10"
                Dim A15 As String = "1"
                Dim A16 As String = "0"
                Dim A17 As String = "0"
                setup(A11, A12, A13, A14, A15, A16, A17)

                Dim GAP As String = "GAP 1,0"

                sendcommand(GAP)
                clearbuffer()

                Dim B1 As String = "100"
                Dim B2 As String = "15"
                Dim B3 As String = "5"
                Dim B4 As String = "0"
                Dim B5 As String = "1"
                Dim B6 As String = "1"

                printerfont(B1, B2, B3, B4, B5, B6, nomeProduto)

                Dim B21 As String = "100"
                Dim B22 As String = "70"
                Dim B23 As String = "5"
                Dim B24 As String = "0"
                Dim B25 As String = "1"
                Dim B26 As String = "1"

                Dim B27 As String = "R$ " & precoVenda
                printerfont(B21, B22, B23, B24, B25, B26, B27)


                '*** print command ***
                Dim E1 As String = "1"
                Dim E2 As String = "1"
                printlabel(E1, E2)

                closeport()
            ' Name at FontName "7" and price at X "150", Y "55", then the first layout that also
            ' draws codigoProduto as a barcode.
            Case "Modelo 3"
                Dim A1 As String = "\\" & maquinaImpressora & "\" & modeloImpressora
                openport(A1)
                Dim A11 As String = "100"
                Dim A12 As String = "25"
                Dim A13 As String = "4"
                Dim A14 As String = "10"
                Dim A15 As String = "1"
                Dim A16 As String = "0"
                Dim A17 As String = "0"
                setup(A11, A12, A13, A14, A15, A16, A17)

                Dim GAP As String = "GAP 1,0"

                sendcommand(GAP)
                clearbuffer()

                Dim B1 As String = "100"
                Dim B2 As String = "15"
                Dim B3 As String = "7"
                Dim B4 As String = "0"
                Dim B5 As String = "1"
                Dim B6 As String = "1"

                printerfont(B1, B2, B3, B4, B5, B6, nomeProduto)

                Dim B21 As String = "150"
                Dim B22 As String = "55"
                Dim B23 As String = "5"
                Dim B24 As String = "0"
                Dim B25 As String = "1"
                Dim B26 As String = "1"

                Dim B27 As String = "R$ " & precoVenda
                printerfont(B21, B22, B23, B24, B25, B26, B27)


                Dim C1 As String = "100"
                Dim C2 As String = "100"
                Dim C3 As String = "128"
                Dim C4 As String = "24"
                Dim C5 As String = "1"
                Dim C6 As String = "0"
                Dim C7 As String = "2"
                Dim C8 As String = "4"

                ' barcode arguments map by position to X, Y, CodeType, Height, Readable, rotation,
                ' Narrow and Wide, followed by the data. codigoProduto is passed unpadded here and
                ' in "Modelo 4", unlike the later layouts.
                barcode(C1, C2, C3, C4, C5, C6, C7, C8, codigoProduto)

                '*** print command ***
                Dim E1 As String = "1"
                Dim E2 As String = "1"
                printlabel(E1, E2)

                closeport()
            ' Identical to "Modelo 3" except that the name is drawn at Y "0" instead of "15" and
            ' with FontName "5" instead of "7".
            Case "Modelo 4"
                Dim A1 As String = "\\" & maquinaImpressora & "\" & modeloImpressora
                openport(A1)
                Dim A11 As String = "100"
                Dim A12 As String = "25"
                Dim A13 As String = "4"
                Dim A14 As String = "10"
                Dim A15 As String = "1"
                Dim A16 As String = "0"
                Dim A17 As String = "0"
                setup(A11, A12, A13, A14, A15, A16, A17)

                Dim GAP As String = "GAP 1,0"

                sendcommand(GAP)
                clearbuffer()

                Dim B1 As String = "100"
                Dim B2 As String = "0"
                Dim B3 As String = "5"
                Dim B4 As String = "0"
                Dim B5 As String = "1"
                Dim B6 As String = "1"

                printerfont(B1, B2, B3, B4, B5, B6, nomeProduto)

                Dim B21 As String = "150"
                Dim B22 As String = "55"
                Dim B23 As String = "5"
                Dim B24 As String = "0"
                Dim B25 As String = "1"
                Dim B26 As String = "1"

                Dim B27 As String = "R$ " & precoVenda
                printerfont(B21, B22, B23, B24, B25, B26, B27)


                Dim C1 As String = "100"
                Dim C2 As String = "100"
                Dim C3 As String = "128"
                Dim C4 As String = "24"
                Dim C5 As String = "1"
                Dim C6 As String = "0"
                Dim C7 As String = "2"
                Dim C8 As String = "4"

                barcode(C1, C2, C3, C4, C5, C6, C7, C8, codigoProduto)

                '*** print command ***
                Dim E1 As String = "1"
                Dim E2 As String = "1"
                printlabel(E1, E2)

                closeport()
            ' A barcode-only label: no name or price is drawn. Speed is "3" and Sensor "0" here,
            ' and the same setup values are used by the remaining product layouts except for
            ' width.
            Case "Modelo 5"
                Dim A1 As String = "\\" & maquinaImpressora & "\" & modeloImpressora
                openport(A1)
                Dim A11 As String = "800"
                Dim A12 As String = "25"
                Dim A13 As String = "3"
                Dim A14 As String = "10"
                Dim A15 As String = "0"
                Dim A16 As String = "0"
                Dim A17 As String = "0"
                setup(A11, A12, A13, A14, A15, A16, A17)

                Dim GAP As String = "GAP 1,0"

                sendcommand(GAP)
                clearbuffer()

                Dim C1 As String = "430"
                Dim C2 As String = "0"
                Dim C3 As String = "128"
                Dim C4 As String = "35"
                Dim C5 As String = "1"
                Dim C6 As String = "0"
                Dim C7 As String = "2"
                Dim C8 As String = "2"

                ' PadLeft adds leading zeros only up to three characters, so "7" becomes "007"
                ' while "12345" stays unchanged. A Nothing codigoProduto throws here, before
                ' printlabel and closeport run.
                Dim C9 As String = codigoProduto.PadLeft(3, "0"c)
                barcode(C1, C2, C3, C4, C5, C6, C7, C8, C9)

                '*** print command ***
                Dim E1 As String = "1"
                Dim E2 As String = "1"
                printlabel(E1, E2)

                closeport()
            ' Produces the same job as "Modelo 5": identical setup, barcode position, sizes and
            ' three-character padding, with only the variable names differing.
            Case "Modelo 6"
                Dim A1 As String = "\\" & maquinaImpressora & "\" & modeloImpressora
                openport(A1)
                Dim A11 As String = "800"
                Dim A12 As String = "25"
                Dim A13 As String = "3"
                Dim A14 As String = "10"
                Dim A15 As String = "0"
                Dim A16 As String = "0"
                Dim A17 As String = "0"
                setup(A11, A12, A13, A14, A15, A16, A17)

                Dim GAP As String = "GAP 1,0"

                sendcommand(GAP)
                clearbuffer()

                Dim B11 As String = "430"
                Dim B12 As String = "0"
                Dim B13 As String = "128"
                Dim B14 As String = "35"
                Dim B15 As String = "1"
                Dim B16 As String = "0"
                Dim B17 As String = "2"
                Dim B18 As String = "2"

                Dim B20 As String = codigoProduto.PadLeft(3, "0"c)
                barcode(B11, B12, B13, B14, B15, B16, B17, B18, B20)

                '*** print command ***
                Dim E1 As String = "1"
                Dim E2 As String = "1"
                printlabel(E1, E2)

                closeport()
            ' Single label on width "100" with name, price at X "150", Y "35" and a barcode at Y
            ' "95" whose data is padded to twelve characters.
            Case "Modelo 7"
                Dim A1 As String = "\\" & maquinaImpressora & "\" & modeloImpressora
                openport(A1)
                Dim A11 As String = "100"
                Dim A12 As String = "25"
                Dim A13 As String = "3"
                Dim A14 As String = "10"
                Dim A15 As String = "0"
                Dim A16 As String = "0"
                Dim A17 As String = "0"
                setup(A11, A12, A13, A14, A15, A16, A17)

                Dim GAP As String = "GAP 1,0"

                sendcommand(GAP)
                clearbuffer()

                Dim B1 As String = "100"
                Dim B2 As String = "0"
                Dim B3 As String = "4"
                Dim B4 As String = "0"
                Dim B5 As String = "1"
                Dim B6 As String = "1"

                printerfont(B1, B2, B3, B4, B5, B6, nomeProduto)

                Dim B21 As String = "150"
                Dim B22 As String = "35"
                Dim B23 As String = "5"
                Dim B24 As String = "0"
                Dim B25 As String = "1"
                Dim B26 As String = "1"

                Dim B27 As String = "R$ " & precoVenda
                printerfont(B21, B22, B23, B24, B25, B26, B27)

                Dim C1 As String = "100"
                Dim C2 As String = "95"
                Dim C3 As String = "128"
                Dim C4 As String = "30"
                Dim C5 As String = "1"
                Dim C6 As String = "0"
                Dim C7 As String = "2"
                Dim C8 As String = "2"

                ' Zero-padding to twelve keeps the barcode data the same length for short codes,
                ' for example "4521" becomes "000000004521". Codes already twelve or more
                ' characters long are passed unchanged.
                Dim C9 As String = codigoProduto.PadLeft(12, "0"c)
                barcode(C1, C2, C3, C4, C5, C6, C7, C8, C9)

                '*** print command ***
                Dim E1 As String = "1"
                Dim E2 As String = "1"
                printlabel(E1, E2)

                closeport()
            ' Prints three identical labels side by side in one job, at X "60", "300" and "540" on
            ' width "800" setup, each with name, price and barcode.
            Case "Modelo 8"
                Dim hri As String = "2"
                hriBarCode = "2"
                ' The length is tested on the raw code before padding. Codes of up to ten
                ' characters keep "2" for Narrow and Wide; longer codes get "1", e.g. an
                ' eleven-character code is printed with "1" and "1", which narrows the bars so the
                ' barcode takes less width.
                If codigoProduto.Length > 10 Then
                    hri = "1"
                    hriBarCode = "1"
                End If


                Dim A1 As String = "\\" & maquinaImpressora & "\" & modeloImpressora
                openport(A1)
                Dim A11 As String = "800"
                Dim A12 As String = "25"
                Dim A13 As String = "3"
                Dim A14 As String = "10"
                Dim A15 As String = "0"
                Dim A16 As String = "0"
                Dim A17 As String = "0"
                setup(A11, A12, A13, A14, A15, A16, A17)

                Dim GAP As String = "GAP 1,0"

                sendcommand(GAP)
                clearbuffer()

                Dim B1 As String = "60"
                Dim B2 As String = "0"
                Dim B3 As String = "2"
                Dim B4 As String = "0"
                Dim B5 As String = "1"
                Dim B6 As String = "1"

                ' Mid takes at most the first thirteen characters of the name, so a longer name is
                ' cut, e.g. "CHOCOLATE AO LEITE" prints as "CHOCOLATE AO ".
                printerfont(B1, B2, B3, B4, B5, B6, Mid(nomeProduto, 1, 13))

                Dim B11 As String = "60"
                Dim B12 As String = "30"
                Dim B13 As String = "4"
                Dim B14 As String = "0"
                Dim B15 As String = "1"
                Dim B16 As String = "1"

                Dim B17 As String = "R$ " & precoVenda
                printerfont(B11, B12, B13, B14, B15, B16, B17)

                Dim C1 As String = "60"
                Dim C2 As String = "70"
                Dim C3 As String = "128"
                Dim C4 As String = "40"
                Dim C5 As String = "1"
                Dim C6 As String = "0"

                Dim C7 As String = codigoProduto.PadLeft(12, "0"c)
                ' hri and hriBarCode replace the fixed Narrow and Wide values used by the earlier
                ' layouts, so the width decided above applies to all three barcodes in this job.
                barcode(C1, C2, C3, C4, C5, C6, hri, hriBarCode, C7)

                'Segunda Etiqueta
                Dim B31 As String = "300"
                Dim B32 As String = "0"
                Dim B33 As String = "2"
                Dim B34 As String = "0"
                Dim B35 As String = "1"
                Dim B36 As String = "1"

                printerfont(B31, B32, B33, B34, B35, B36, Mid(nomeProduto, 1, 13))

                Dim B41 As String = "300"
                Dim B42 As String = "30"
                Dim B43 As String = "4"
                Dim B44 As String = "0"
                Dim B45 As String = "1"
                Dim B46 As String = "1"

                Dim B47 As String = "R$ " & precoVenda
                printerfont(B41, B42, B43, B44, B45, B46, B47)

                Dim C31 As String = "300"
                Dim C32 As String = "70"
                Dim C33 As String = "128"
                Dim C34 As String = "40"
                Dim C35 As String = "1"
                Dim C36 As String = "0"

                Dim C37 As String = codigoProduto.PadLeft(12, "0"c)
                barcode(C31, C32, C33, C34, C35, C36, hri, hriBarCode, C37)


                'Terceira Etiqueta
                Dim B51 As String = "540"
                Dim B52 As String = "0"
                Dim B53 As String = "2"
                Dim B54 As String = "0"
                Dim B55 As String = "1"
                Dim B56 As String = "1"

                printerfont(B51, B52, B53, B54, B55, B56, Mid(nomeProduto, 1, 13))

                Dim B61 As String = "540"
                Dim B62 As String = "30"
                Dim B63 As String = "4"
                Dim B64 As String = "0"
                Dim B65 As String = "1"
                Dim B66 As String = "1"

                Dim B67 As String = "R$ " & precoVenda
                printerfont(B61, B62, B63, B64, B65, B66, B67)

                Dim C51 As String = "540"
                Dim C52 As String = "70"
                Dim C53 As String = "128"
                Dim C54 As String = "40"
                Dim C55 As String = "1"
                Dim C56 As String = "0"

                Dim C57 As String = codigoProduto.PadLeft(12, "0"c)
                barcode(C51, C52, C53, C54, C55, C56, hri, hriBarCode, C57)

                '*** print command ***

                Dim E1 As String = "1"
                Dim E2 As String = "1"
                printlabel(E1, E2)

                closeport()
            ' Three columns like "Modelo 8" but on width "600" setup, at X "60", "340" and "580",
            ' with no price line. The barcode moves up to Y "30" and is taller at "50".
            Case "Modelo 9"
                Dim hri As String = "2"
                hriBarCode = "2"
                ' Same rule as "Modelo 8": codes longer than ten characters are printed with
                ' Narrow and Wide set to "1" instead of "2".
                If codigoProduto.Length > 10 Then
                    hri = "1"
                    hriBarCode = "1"
                End If


                Dim A1 As String = "\\" & maquinaImpressora & "\" & modeloImpressora
                openport(A1)
                Dim A11 As String = "600"
                Dim A12 As String = "25"
                Dim A13 As String = "3"
                Dim A14 As String = "10"
                Dim A15 As String = "0"
                Dim A16 As String = "0"
                Dim A17 As String = "0"
                setup(A11, A12, A13, A14, A15, A16, A17)

                Dim GAP As String = "GAP 1,0"

                sendcommand(GAP)
                clearbuffer()

                Dim B1 As String = "60"
                Dim B2 As String = "0"
                Dim B3 As String = "2"
                Dim B4 As String = "0"
                Dim B5 As String = "1"
                Dim B6 As String = "1"

                printerfont(B1, B2, B3, B4, B5, B6, Mid(nomeProduto, 1, 13))

                Dim C1 As String = "60"
                Dim C2 As String = "30"
                Dim C3 As String = "128"
                Dim C4 As String = "50"
                Dim C5 As String = "1"
                Dim C6 As String = "0"

                Dim C7 As String = codigoProduto.PadLeft(12, "0"c)
                barcode(C1, C2, C3, C4, C5, C6, hri, hriBarCode, C7)

                'Segunda Etiqueta
                Dim B31 As String = "340"
                Dim B32 As String = "0"
                Dim B33 As String = "2"
                Dim B34 As String = "0"
                Dim B35 As String = "1"
                Dim B36 As String = "1"

                printerfont(B31, B32, B33, B34, B35, B36, Mid(nomeProduto, 1, 13))

                Dim C31 As String = "340"
                Dim C32 As String = "30"
                Dim C33 As String = "128"
                Dim C34 As String = "50"
                Dim C35 As String = "1"
                Dim C36 As String = "0"

                Dim C37 As String = codigoProduto.PadLeft(12, "0"c)
                barcode(C31, C32, C33, C34, C35, C36, hri, hriBarCode, C37)

                'Terceira Etiqueta
                Dim B751 As String = "580"
                Dim B752 As String = "0"
                Dim B753 As String = "2"
                Dim B754 As String = "0"
                Dim B755 As String = "1"
                Dim B756 As String = "1"

                printerfont(B751, B752, B753, B754, B755, B756, Mid(nomeProduto, 1, 13))

                Dim C751 As String = "580"
                Dim C752 As String = "30"
                Dim C753 As String = "128"
                Dim C754 As String = "50"
                Dim C755 As String = "1"
                Dim C756 As String = "0"

                Dim C757 As String = codigoProduto.PadLeft(12, "0"c)
                barcode(C751, C752, C753, C754, C755, C756, hri, hriBarCode, C757)

                '*** print command ***
                Dim E1 As String = "1"
                Dim E2 As String = "1"
                printlabel(E1, E2)

                closeport()
            ' Three columns at X "100", "340" and "580" on width "400" setup, with barcodes padded
            ' to only three characters and an optional price in each column. These start values
            ' apply to codes of up to ten characters.
            Case "Modelo 10"
                Dim posicaoInicialPrecoX As String = "200" 'x
                Dim posicaoInicialPrecoY As String = "70" 'y
                Dim multiplicadorX As String = "2"
                Dim hri As String = "2"
                hriBarCode = "2"

                ' A code longer than ten characters narrows the bars and moves the price to X
                ' "225", Y "30" with a third argument of "1". A shorter code keeps X "200", Y "70"
                ' and "2".
                If codigoProduto.Length > 10 Then
                    hri = "1"
                    hriBarCode = "1"
                    multiplicadorX = "1"
                    posicaoInicialPrecoX = "225" 'x
                    posicaoInicialPrecoY = "30" 'y
                End If
                Dim A1 As String = "\\" & maquinaImpressora & "\" & modeloImpressora
                openport(A1)
                Dim A11 As String = "400"
                Dim A12 As String = "25"
                Dim A13 As String = "3"
                Dim A14 As String = "10"
                Dim A15 As String = "0"
                Dim A16 As String = "0"
                Dim A17 As String = "0"
                setup(A11, A12, A13, A14, A15, A16, A17)

                Dim GAP As String = "GAP 1,0"

                sendcommand(GAP)
                clearbuffer()

                Dim B1 As String = "100"
                Dim B2 As String = "0"
                Dim B3 As String = "2"
                Dim B4 As String = "0"
                Dim B5 As String = "1"
                Dim B6 As String = "1"

                ' The first column's name is drawn at X "100", while the barcode uses the same X
                ' and starts at Y "30".
                printerfont(B1, B2, B3, B4, B5, B6, Mid(nomeProduto, 1, 13))

                Dim C1 As String = "100"
                Dim C2 As String = "30"
                Dim C3 As String = "128"
                Dim C4 As String = "30"
                Dim C5 As String = "1"
                Dim C6 As String = "0"

                ' PadLeft(3) here, unlike the twelve used by "Modelo 8" and "Modelo 9", so a code
                ' such as "12345" is printed as is.
                Dim C7 As String = codigoProduto.PadLeft(3, "0"c)
                barcode(C1, C2, C3, C4, C5, C6, hri, hriBarCode, C7)

                ' imprimirPreco is only read in this layout. When it is False, the three columns
                ' carry only the name and barcode.
                If imprimirPreco Then
                    'impressao do preco
                    Dim A1PRECO As String = "0"
                    Dim A2PRECO As String = "1"
                    Dim A3PRECO As String = "1"
                    Dim B7PRECO As String = "R$ " & precoVenda
                    ' Argument order differs from the other printerfont calls: multiplicadorX goes
                    ' into the third parameter, FontName, and A1PRECO "0" goes into rotation, so
                    ' the length rule above changes the value passed as FontName.
                    printerfont(posicaoInicialPrecoX, posicaoInicialPrecoY, multiplicadorX, A1PRECO, A2PRECO, A3PRECO, B7PRECO)
                End If


                'Segunda Etiqueta
                Dim B31 As String = "340"
                Dim B32 As String = "0"
                Dim B33 As String = "2"
                Dim B34 As String = "0"
                Dim B35 As String = "1"
                Dim B36 As String = "1"

                printerfont(B31, B32, B33, B34, B35, B36, Mid(nomeProduto, 1, 13))

                Dim C31 As String = "340"
                Dim C32 As String = "30"
                Dim C33 As String = "128"
                Dim C34 As String = "30"
                Dim C35 As String = "1"
                Dim C36 As String = "0"

                Dim C37 As String = codigoProduto.PadLeft(3, "0"c)
                barcode(C31, C32, C33, C34, C35, C36, hri, hriBarCode, C37)

                If imprimirPreco Then

                    'impressao do preco
                    Dim A1PRECO1 As String = (Convert.ToInt16(posicaoInicialPrecoX) + 240).ToString()
                    Dim A2PRECO2 As String = "0"
                    Dim A3PRECO3 As String = "1"
                    Dim A4PRECO4 As String = "1"
                    Dim B7PRECO4 As String = "R$ " & precoVenda
                    printerfont(A1PRECO1, posicaoInicialPrecoY, multiplicadorX, A2PRECO2, A3PRECO3, A4PRECO4, B7PRECO4)
                End If

                'Terceira Etiqueta
                Dim B51 As String = "580"
                Dim B52 As String = "0"
                Dim B53 As String = "2"
                Dim B54 As String = "0"
                Dim B55 As String = "1"
                Dim B56 As String = "1"

                printerfont(B51, B52, B53, B54, B55, B56, Mid(nomeProduto, 1, 13))

                Dim C51 As String = "580"
                Dim C52 As String = "30"
                Dim C53 As String = "128"
                Dim C54 As String = "30"
                Dim C55 As String = "1"
                Dim C56 As String = "0"

                Dim C57 As String = codigoProduto.PadLeft(3, "0"c)
                barcode(C51, C52, C53, C54, C55, C56, hri, hriBarCode, C57)

                If imprimirPreco Then
                    'impressao do preco
                    Dim A1PRECO1 As String = (Convert.ToInt16(posicaoInicialPrecoX) + 480).ToString()
                    Dim A2PRECO2 As String = "0"
                    Dim A3PRECO3 As String = "1"
                    Dim A4PRECO4 As String = "1"
                    Dim B7PRECO4 As String = "R$ " & precoVenda
                    printerfont(A1PRECO1, posicaoInicialPrecoY, multiplicadorX, A2PRECO2, A3PRECO3, A4PRECO4, B7PRECO4)
                End If

                '*** print command ***
                Dim E1 As String = "1"
                Dim E2 As String = "1"
                printlabel(E1, E2)

                closeport()
            ' A text ticket rather than a product label: four lines at X "100" with no barcode or
            ' price, using width "800" and the same Speed and Sensor values as "Modelo 1".
            Case "Ticket1a1"
                Dim A1 As String = "\\" & maquinaImpressora & "\" & modeloImpressora
                openport(A1)
                Dim A11 As String = "800"
                Dim A12 As String = "25"
                Dim A13 As String = "4"
                Dim A14 As String = "10"
                Dim A15 As String = "1"
                Dim A16 As String = "0"
                Dim A17 As String = "0"
                setup(A11, A12, A13, A14, A15, A16, A17)

                Dim GAP As String = "GAP 1,0"

                sendcommand(GAP)
                clearbuffer()

                Dim B1 As String = "100"
                Dim B2 As String = "0"
                Dim B3 As String = "3"
                Dim B4 As String = "0"
                Dim B5 As String = "1"
                Dim B6 As String = "1"

                ' Only the name line goes through Mid and is cut to thirteen characters;
                ' observacao, textoItem and rodape are printed at full length.
                printerfont(B1, B2, B3, B4, B5, B6, Mid(nomeProduto, 1, 13))

                Dim B11 As String = "100"
                Dim B12 As String = "30"
                Dim B13 As String = "2"
                Dim B14 As String = "0"
                Dim B15 As String = "1"
                Dim B16 As String = "1"

                ' observacao and the lines below it use FontName "2", one size below the name's
                ' "3". The Y values 30, 65 and 85 put uneven spacing between the lines.
                printerfont(B11, B12, B13, B14, B15, B16, observacao)

                Dim B21 As String = "100"
                Dim B22 As String = "65"
                Dim B23 As String = "2"
                Dim B24 As String = "0"
                Dim B25 As String = "1"
                Dim B26 As String = "1"

                printerfont(B21, B22, B23, B24, B25, B26, textoItem)

                Dim B31 As String = "100"
                Dim B32 As String = "85"
                Dim B33 As String = "2"
                Dim B34 As String = "0"
                Dim B35 As String = "1"
                Dim B36 As String = "1"

                ' rodape is the last line at Y "85"; anything after it would have to fit inside
                ' the same label before printlabel is called.
                printerfont(B31, B32, B33, B34, B35, B36, rodape)
                '*** print command ***
                Dim E1 As String = "1"
                Dim E2 As String = "1"
                printlabel(E1, E2)

                closeport()
        End Select

    End Sub
End Class
End Namespace
