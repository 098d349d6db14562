' Builds the P.A.F-ECF text file name for an ECF from its brand, model, firmware, serial number
' and a date string, all inside one private shared function of the partial ClassesFiscais class.
' Control runs down a single chain: a substring test on the brand picks a two-digit brand code, an
' exact model match appends two model digits, and an exact firmware match under that model appends
' two more. A common suffix then adds the last serial characters, the date and ".txt". The
' function uses no fields of the class. Failures are caught inside and shown in a message box, so
' callers get a string back instead of an exception.
Option Explicit On

Imports System.Data.OleDb

Imports Microsoft.VisualBasic
Imports Bematech
Imports Daruma.FS2000
Imports Daruma.FS345
Imports System.Data.Common
Imports System.Drawing.Printing
Imports Bematech.LB
Imports ElgEcfNetApp
Imports System.Windows.Forms
Imports System.ServiceProcess
Imports Negocios
Imports ClassesMisterChefNet
Imports Oficina
Imports MisterNetEntidades
Imports Relatorios
Imports MisterNetECF.CNCT

Partial Public Class ClassesFiscais

    ''''' FUNÇÃO PARA RETORNAR O NOME DO ARQUIVO DO P.A.F-ECF DA INSTALAÇÃO DA ECF NO MET
    Private Shared Function ConverteNomePAF(MarcaECF As String, SerieECF As String, arzData As String, Firmware As String, ModeloECF As String) As String

        ' Starting from an empty string means that when no brand matches, the name is just serial,
        ' date and ".txt". It also means that if the date conversion fails first, an empty string
        ' comes back rather than Nothing.
        ConverteNomePAF = String.Empty

        ' The Try covers every branch and the suffix line, so an exception anywhere reaches the
        ' single Catch below. Each brand test passes the position returned by InStr to If, where
        ' any nonzero position counts as True and zero counts as False. That is how a plain
        ' substring search works as a yes or no test here.
        Try
            ' The brand is matched as a substring, so any MarcaECF that merely contains "DARUMA"
            ' takes the Daruma branch. The branches are tested in order and the first hit wins. A
            ' MarcaECF that contains "AFRAC" always gets the template, whatever else it holds.
            ' InStr returns 0 for a Nothing or empty MarcaECF, so that input matches no brand.
            If InStr(MarcaECF, "AFRAC") Then
                ' The layout template is returned as it stands, with six code characters, fourteen
                ' serial characters, then DD MM AAAA. The same layout is produced for real brands
                ' at the end.
                ConverteNomePAF = "CCCCCCNNNNNNNNNNNNNNDDMMAAAA.txt"
                ' Leaving here skips the serial and date suffix, so the AFRAC result is exactly
                ' the template text.
                Exit Function
            ElseIf InStr(MarcaECF, "DARUMA") Then

                ' Each brand branch builds six digits: the two-digit brand code, then two for the
                ' model, then two for the firmware. Each pair must stay two characters wide or the
                ' serial and date shift position in the name.
                ConverteNomePAF = "08"
                ' Model names are compared as whole strings with no trimming. Hyphens and spaces
                ' count, so "FS-345" and "FS345" are different models, and an unlisted one falls
                ' to Case Else.
                Select Case ModeloECF
                    ' FS2000 is the Daruma model with code 01. Traced example: model "FS2000" with
                    ' firmware "1.01" gives "08", then "01", then "02", for a code of "080102".
                    Case "FS2000"
                        ' Each model line appends to the brand code that is already held, rather
                        ' than assigning, so the "08" set above is kept at the front of the name.
                        ConverteNomePAF = ConverteNomePAF + "01"
                        ' Firmware is matched as an exact whole string. A firmware not listed
                        ' under its model appends nothing, leaving a four-digit code. For example,
                        ' FS2000 with "1.03" gives "0801" followed directly by the serial. This
                        ' holds in every brand branch.
                        Select Case Firmware
                            ' "1.00" is the first FS2000 firmware. It gives "080101". The same
                            ' "1.00" string has its own code under other models, because the
                            ' firmware table is looked up only inside the model that matched.
                            Case "1.00"
                                ConverteNomePAF = ConverteNomePAF + "01"
                            Case "1.01"
                                ConverteNomePAF = ConverteNomePAF + "02"
                            Case "1.02"
                                ConverteNomePAF = ConverteNomePAF + "03"
                        End Select
                    ' FS2100T reports firmware in a three-part dotted form. A plain "1.00" matches
                    ' nothing here even though it matches under FS2000, so FS2100T with "1.00"
                    ' ends at the four characters "0802".
                    Case "FS2100T"
                        ConverteNomePAF = ConverteNomePAF + "02"
                        Select Case Firmware
                            ' "01.00.00" under FS2100T gives "080201". Note that there is no
                            ' "01.01.00" entry, so the codes 01 to 04 are not a count of the
                            ' listed versions.
                            Case "01.00.00"
                                ConverteNomePAF = ConverteNomePAF + "01"
                            Case "01.02.00"
                                ConverteNomePAF = ConverteNomePAF + "02"
                            Case "01.03.00"
                                ConverteNomePAF = ConverteNomePAF + "03"
                            Case "01.04.00"
                                ConverteNomePAF = ConverteNomePAF + "04"
                        End Select
                    ' FS-318 takes model code 03. No Daruma model here uses 04, so no name built
                    ' by this function ever carries "0804" in that position.
                    Case "FS-318"
                        ConverteNomePAF = ConverteNomePAF + "03"
                        Select Case Firmware
                            ' Under FS-318 the first firmware is spelled with a "V" prefix while
                            ' the next two are not. FS-318 with "V1.00" gives "080301", but with
                            ' "1.00" it gives only "0803".
                            Case "V1.00"
                                ConverteNomePAF = ConverteNomePAF + "01"
                            Case "1.10"
                                ConverteNomePAF = ConverteNomePAF + "02"
                            Case "1.20"
                                ConverteNomePAF = ConverteNomePAF + "03"
                        End Select
                    ' FS-345 takes model code 05. With firmware "V1.10" the code is "080502",
                    ' while "1.10" without the prefix would leave "0805".
                    Case "FS-345"
                        ConverteNomePAF = ConverteNomePAF + "05"
                        Select Case Firmware
                            Case "1.00"
                                ConverteNomePAF = ConverteNomePAF + "01"
                            ' Firmware spellings differ per model and are not normalized. FS-318
                            ' lists "1.10" while FS-345 and FS420 list "V1.10", so each entry must
                            ' match what that model actually reports.
                            Case "V1.10"
                                ConverteNomePAF = ConverteNomePAF + "02"
                            Case "1.11"
                                ConverteNomePAF = ConverteNomePAF + "03"
                            Case "1.20"
                                ConverteNomePAF = ConverteNomePAF + "04"
                            Case "1.22"
                                ConverteNomePAF = ConverteNomePAF + "05"
                        End Select
                    ' FS420 takes model code 06. Its "1.21" and "1.30" entries sit beside FS-345's
                    ' "1.20" and "1.22", and none of them match each other, because the comparison
                    ' is on the whole string. FS420 with "1.21" gives "080603".
                    Case "FS420"
                        ConverteNomePAF = ConverteNomePAF + "06"
                        Select Case Firmware
                            Case "1.00"
                                ConverteNomePAF = ConverteNomePAF + "01"
                            Case "V1.10"
                                ConverteNomePAF = ConverteNomePAF + "02"
                            Case "1.21"
                                ConverteNomePAF = ConverteNomePAF + "03"
                            Case "1.30"
                                ConverteNomePAF = ConverteNomePAF + "04"
                        End Select
                    ' FS500 lists a single firmware, so "1.00" gives "080701" and every other
                    ' firmware leaves "0807".
                    Case "FS500"
                        ConverteNomePAF = ConverteNomePAF + "07"
                        Select Case Firmware
                            Case "1.00"
                                ConverteNomePAF = ConverteNomePAF + "01"
                        End Select
                    ' FS-600 takes model code 08, the same digits as the Daruma brand code, so its
                    ' codes begin "0808". Position alone tells brand and model apart. FS-600 with
                    ' "01.04.00" gives "080804".
                    Case "FS-600"
                        ConverteNomePAF = ConverteNomePAF + "08"
                        Select Case Firmware
                            Case "01.01.00"
                                ConverteNomePAF = ConverteNomePAF + "01"
                            Case "01.02.00"
                                ConverteNomePAF = ConverteNomePAF + "02"
                            Case "01.03.00"
                                ConverteNomePAF = ConverteNomePAF + "03"
                            Case "01.04.00"
                                ConverteNomePAF = ConverteNomePAF + "04"
                        End Select
                    ' An unknown model gets "00" for the model and "00" for the firmware, so the
                    ' code is always six digits, here "080000". The firmware value never changes
                    ' the result on this path. Every brand's Case Else works the same way.
                    Case Else
                        ' The Case Else is what keeps an unknown Daruma model at six digits. A
                        ' listed model with an unlisted firmware still gives only four digits,
                        ' because that path has no fallback.
                        ConverteNomePAF = ConverteNomePAF + "00"
                        ' This Select Case has no Case clauses, so it evaluates Firmware and does
                        ' nothing. The same empty block appears in every brand's Case Else.
                        Select Case Firmware
                        End Select
                        ' The second "00" is appended without any condition, so the unknown-model
                        ' code is fixed at "080000" whatever the firmware string is.
                        ConverteNomePAF = ConverteNomePAF + "00"
                End Select

            ElseIf InStr(MarcaECF, "BEMATECH") Then

                ' The Bematech model codes are not contiguous (05, 08 to 10, 17 to 21). Unlisted
                ' models get "00" and not the next free number.
                ConverteNomePAF = "03"
                ' The Bematech model names below are matched literally, including their hyphens
                ' and inner spaces. "MP-2000 TH" and "MP-2000TH" are different keys.
                Select Case ModeloECF
                    ' MP20FI takes model code 05 and uses two-part firmware strings. Traced
                    ' example: "03.25" gives "03", "05", "06", so the code is "030506".
                    Case "MP20FI"
                        ConverteNomePAF = ConverteNomePAF + "05"
                        Select Case Firmware
                            Case "03.00"
                                ConverteNomePAF = ConverteNomePAF + "01"
                            Case "03.05"
                                ConverteNomePAF = ConverteNomePAF + "02"
                            Case "03.10"
                                ConverteNomePAF = ConverteNomePAF + "03"
                            Case "03.15"
                                ConverteNomePAF = ConverteNomePAF + "04"
                            Case "03.22"
                                ConverteNomePAF = ConverteNomePAF + "05"
                            Case "03.25"
                                ConverteNomePAF = ConverteNomePAF + "06"
                            Case "03.26"
                                ConverteNomePAF = ConverteNomePAF + "07"
                            Case "03.31"
                                ConverteNomePAF = ConverteNomePAF + "08"
                            ' The firmware codes are fixed table values, not a ranking by version.
                            ' Here "03.31" is 08 and "03.30" is 09. Add new firmware as a new case
                            ' with its own code rather than renumbering, because existing names
                            ' depend on these values.
                            Case "03.30"
                                ConverteNomePAF = ConverteNomePAF + "09"
                        End Select
                    ' From MP-2000 TH onward, Bematech firmware is a six-digit string with no
                    ' dots, such as "010302". A dotted form such as "01.03.02" would not match.
                    Case "MP-2000 TH"
                        ConverteNomePAF = ConverteNomePAF + "08"
                        Select Case Firmware
                            ' Under MP-2000 TH, "010000" gives "030801" and "010302" gives
                            ' "030805".
                            Case "010000"
                                ConverteNomePAF = ConverteNomePAF + "01"
                            Case "010001"
                                ConverteNomePAF = ConverteNomePAF + "02"
                            Case "010101"
                                ConverteNomePAF = ConverteNomePAF + "03"
                            Case "010202"
                                ConverteNomePAF = ConverteNomePAF + "04"
                            Case "010302"
                                ConverteNomePAF = ConverteNomePAF + "05"
                            Case "010303"
                                ConverteNomePAF = ConverteNomePAF + "06"
                        End Select
                    ' MP-2100 TH takes model code 09. Firmware "010100" gives "030902". That same
                    ' string is not listed under MP-2000 TH, where it leaves "0308".
                    Case "MP-2100 TH"
                        ConverteNomePAF = ConverteNomePAF + "09"
                        Select Case Firmware
                            Case "010000"
                                ConverteNomePAF = ConverteNomePAF + "01"
                            Case "010100"
                                ConverteNomePAF = ConverteNomePAF + "02"
                        End Select
                    ' "MP-25 FI" has a space before FI, unlike "MP20FI" above, so each entry keeps
                    ' the spelling the model reports. Firmware "010202" gives "031003".
                    Case "MP-25 FI"
                        ConverteNomePAF = ConverteNomePAF + "10"
                        Select Case Firmware
                            Case "010000"
                                ConverteNomePAF = ConverteNomePAF + "01"
                            Case "010101"
                                ConverteNomePAF = ConverteNomePAF + "02"
                            Case "010202"
                                ConverteNomePAF = ConverteNomePAF + "03"
                            Case "010302"
                                ConverteNomePAF = ConverteNomePAF + "04"
                        End Select
                    ' The model codes do not follow the model numbers. MP-3000 TH is 19, MP-4000
                    ' TH is 21, MP-6000 TH is 17, MP-6100 TH is 18 and MP-7000 TH is 20. MP-3000
                    ' TH with "010101" gives "031903".
                    Case "MP-3000 TH"
                        ConverteNomePAF = ConverteNomePAF + "19"
                        Select Case Firmware
                            Case "010000"
                                ConverteNomePAF = ConverteNomePAF + "01"
                            Case "010100"
                                ConverteNomePAF = ConverteNomePAF + "02"
                            Case "010101"
                                ConverteNomePAF = ConverteNomePAF + "03"
                        End Select
                    ' MP-4000 TH with "010002" gives "032102". Its list starts at "010001", so
                    ' "010000" leaves "0321".
                    Case "MP-4000 TH"
                        ConverteNomePAF = ConverteNomePAF + "21"
                        Select Case Firmware
                            Case "010001"
                                ConverteNomePAF = ConverteNomePAF + "01"
                            Case "010002"
                                ConverteNomePAF = ConverteNomePAF + "02"
                        End Select
                    ' MP-6000 TH with "010303" gives "031705". The same string under MP-2000 TH
                    ' gives 06, so firmware codes must be read per model.
                    Case "MP-6000 TH"
                        ConverteNomePAF = ConverteNomePAF + "17"
                        Select Case Firmware
                            Case "010000"
                                ConverteNomePAF = ConverteNomePAF + "01"
                            Case "010101"
                                ConverteNomePAF = ConverteNomePAF + "02"
                            Case "010202"
                                ConverteNomePAF = ConverteNomePAF + "03"
                            Case "010302"
                                ConverteNomePAF = ConverteNomePAF + "04"
                            Case "010303"
                                ConverteNomePAF = ConverteNomePAF + "05"
                        End Select
                    ' MP-6100 TH lists "010302" as 02, while MP-6000 TH lists the same string as
                    ' 04. MP-6100 TH with "010302" gives "031802".
                    Case "MP-6100 TH"
                        ConverteNomePAF = ConverteNomePAF + "18"
                        Select Case Firmware
                            Case "010102"
                                ConverteNomePAF = ConverteNomePAF + "01"
                            Case "010302"
                                ConverteNomePAF = ConverteNomePAF + "02"
                        End Select
                    ' MP-7000 TH has one firmware, so "010001" gives "032001" and any other value
                    ' leaves "0320".
                    Case "MP-7000 TH"
                        ConverteNomePAF = ConverteNomePAF + "20"
                        Select Case Firmware
                            Case "010001"
                                ConverteNomePAF = ConverteNomePAF + "01"
                        End Select
                    ' An unlisted Bematech model gives "030000", taking the same path as the
                    ' Daruma fallback.
                    Case Else
                        ConverteNomePAF = ConverteNomePAF + "00"
                        Select Case Firmware
                        End Select
                        ConverteNomePAF = ConverteNomePAF + "00"
                End Select

            ElseIf InStr(MarcaECF, "EPSON") Then

                ' Epson names use "15" as the leading pair. Its six model codes are 01 to 06 but
                ' are not listed in that order.
                ConverteNomePAF = "15"
                Select Case ModeloECF
                    ' Select Case compares whole strings, so "TM-H6000 FB" never matches a model
                    ' reported as "TM-H6000 FBII". That one falls through to its own case further
                    ' down. TM-H6000 FB with "01.01.01" gives "150102".
                    Case "TM-H6000 FB"
                        ConverteNomePAF = ConverteNomePAF + "01"
                        Select Case Firmware
                            Case "01.00.00"
                                ConverteNomePAF = ConverteNomePAF + "01"
                            Case "01.01.01"
                                ConverteNomePAF = ConverteNomePAF + "02"
                            Case "01.02.00"
                                ConverteNomePAF = ConverteNomePAF + "03"
                        End Select
                    ' TM-T81 FBII is listed second but takes model code 04. With "01.00.04" it
                    ' gives "150402".
                    Case "TM-T81 FBII"
                        ConverteNomePAF = ConverteNomePAF + "04"
                        Select Case Firmware
                            Case "01.00.00"
                                ConverteNomePAF = ConverteNomePAF + "01"
                            Case "01.00.04"
                                ConverteNomePAF = ConverteNomePAF + "02"
                            Case "01.02.00"
                                ConverteNomePAF = ConverteNomePAF + "03"
                            Case "01.03.00"
                                ConverteNomePAF = ConverteNomePAF + "04"
                        End Select
                    ' TM-T88 FB takes model code 02. With "01.01.00" it gives "150202", and its
                    ' FBII variant below is a separate entry with code 06.
                    Case "TM-T88 FB"
                        ConverteNomePAF = ConverteNomePAF + "02"
                        Select Case Firmware
                            Case "01.00.00"
                                ConverteNomePAF = ConverteNomePAF + "01"
                            Case "01.01.00"
                                ConverteNomePAF = ConverteNomePAF + "02"
                        End Select
                    ' TM-U675 FB has one firmware, so "01.00.00" gives "150301" and any other
                    ' value leaves "1503".
                    Case "TM-U675 FB"
                        ConverteNomePAF = ConverteNomePAF + "03"
                        Select Case Firmware
                            Case "01.00.00"
                                ConverteNomePAF = ConverteNomePAF + "01"
                        End Select
                    ' TM-H6000 FBII takes model code 05. Its firmware table starts at "01.02.00"
                    ' with code 01.
                    Case "TM-H6000 FBII"
                        ConverteNomePAF = ConverteNomePAF + "05"
                        Select Case Firmware
                            ' The same firmware "01.02.00" is 03 under TM-H6000 FB but 01 here, so
                            ' the FB model gives "150103" and the FBII model gives "150501".
                            Case "01.02.00"
                                ConverteNomePAF = ConverteNomePAF + "01"
                            Case "01.03.00"
                                ConverteNomePAF = ConverteNomePAF + "02"
                        End Select
                    ' TM-T88 FBII with "01.03.00" gives "150602".
                    Case "TM-T88 FBII"
                        ConverteNomePAF = ConverteNomePAF + "06"
                        Select Case Firmware
                            Case "01.02.00"
                                ConverteNomePAF = ConverteNomePAF + "01"
                            Case "01.03.00"
                                ConverteNomePAF = ConverteNomePAF + "02"
                        End Select
                    ' An unlisted Epson model gives "150000".
                    Case Else
                        ConverteNomePAF = ConverteNomePAF + "00"
                        Select Case Firmware
                        End Select
                        ConverteNomePAF = ConverteNomePAF + "00"
                End Select

            ElseIf InStr(MarcaECF, "SWEDA") Then

                ' The Sweda model codes run from 01 to 21 across two families, with the MR and S
                ' models at 01 to 06 and the IF models from 07. A new model needs a code that no
                ' existing case uses.
                ConverteNomePAF = "38"
                ' The Sweda model strings differ only slightly from one another (I, IE, II, IIE,
                ' IIIE). Because the match is exact, each suffix letter selects a different code.
                Select Case ModeloECF
                    Case "IF S-7000 I"
                        ConverteNomePAF = ConverteNomePAF + "07"
                        Select Case Firmware
                            Case "V02"
                                ConverteNomePAF = ConverteNomePAF + "01"
                            Case "V03"
                                ConverteNomePAF = ConverteNomePAF + "02"
                            Case "V04"
                                ConverteNomePAF = ConverteNomePAF + "03"
                            Case "1.0"
                                ConverteNomePAF = ConverteNomePAF + "04"
                            Case "1.5"
                                ConverteNomePAF = ConverteNomePAF + "05"
                            Case "1.6"
                                ConverteNomePAF = ConverteNomePAF + "06"
                        End Select
                    Case "IF S-7000 IE"
                        ConverteNomePAF = ConverteNomePAF + "08"
                        Select Case Firmware
                            Case "V03"
                                ConverteNomePAF = ConverteNomePAF + "01"
                            Case "V04"
                                ConverteNomePAF = ConverteNomePAF + "02"
                            Case "1.0"
                                ConverteNomePAF = ConverteNomePAF + "03"
                            ' "1.A" is a distinct firmware string from "1.0" and "1.5", each with
                            ' its own code, so it must not be folded into a numeric comparison.
                            Case "1.A"
                                ConverteNomePAF = ConverteNomePAF + "04"
                            Case "1.5"
                                ConverteNomePAF = ConverteNomePAF + "05"
                            Case "1.6"
                                ConverteNomePAF = ConverteNomePAF + "06"
                        End Select
                    ' IF S-7000 II has the same firmware list as IF S-7000 I, with the same
                    ' firmware codes, so only the model pair differs. "V04" gives "380903".
                    Case "IF S-7000 II"
                        ConverteNomePAF = ConverteNomePAF + "09"
                        Select Case Firmware
                            Case "V02"
                                ConverteNomePAF = ConverteNomePAF + "01"
                            Case "V03"
                                ConverteNomePAF = ConverteNomePAF + "02"
                            Case "V04"
                                ConverteNomePAF = ConverteNomePAF + "03"
                            Case "1.0"
                                ConverteNomePAF = ConverteNomePAF + "04"
                            Case "1.5"
                                ConverteNomePAF = ConverteNomePAF + "05"
                            Case "1.6"
                                ConverteNomePAF = ConverteNomePAF + "06"
                        End Select
                    ' IF S-7000 III lists only "V02", which gives "381001". Any other firmware
                    ' leaves "3810".
                    Case "IF S-7000 III"
                        ConverteNomePAF = ConverteNomePAF + "10"
                        Select Case Firmware
                            Case "V02"
                                ConverteNomePAF = ConverteNomePAF + "01"
                        End Select
                    Case "IF S-9000 I"
                        ConverteNomePAF = ConverteNomePAF + "11"
                        Select Case Firmware
                            Case "1.1"
                                ConverteNomePAF = ConverteNomePAF + "01"
                            Case "1.7"
                                ConverteNomePAF = ConverteNomePAF + "02"
                        End Select
                    Case "IF S-9000 IE"
                        ConverteNomePAF = ConverteNomePAF + "12"
                        Select Case Firmware
                            Case "1.1"
                                ConverteNomePAF = ConverteNomePAF + "01"
                            Case "1.7"
                                ConverteNomePAF = ConverteNomePAF + "02"
                        End Select
                    ' Under IF S-9000 II, "1.1" is 02, because "1.0" is listed first. Under IF
                    ' S-9000 I, "1.1" is 01. Firmware "1.1" therefore gives "381302" here but
                    ' "381101" there.
                    Case "IF S-9000 II"
                        ConverteNomePAF = ConverteNomePAF + "13"
                        Select Case Firmware
                            Case "1.0"
                                ConverteNomePAF = ConverteNomePAF + "01"
                            Case "1.1"
                                ConverteNomePAF = ConverteNomePAF + "02"
                        End Select
                    ' IF S-9000 IIE has one firmware, "1.1", giving "381401".
                    Case "IF S-9000 IIE"
                        ConverteNomePAF = ConverteNomePAF + "14"
                        Select Case Firmware
                            Case "1.1"
                                ConverteNomePAF = ConverteNomePAF + "01"
                        End Select
                    ' IF S-9000 IIIE with "1.7" gives "381502".
                    Case "IF S-9000 IIIE"
                        ConverteNomePAF = ConverteNomePAF + "15"
                        Select Case Firmware
                            Case "1.0"
                                ConverteNomePAF = ConverteNomePAF + "01"
                            Case "1.7"
                                ConverteNomePAF = ConverteNomePAF + "02"
                        End Select
                    ' IF S-9000 PR matches "1.10" but not "1.1". As strings they differ, so "1.1"
                    ' leaves only "3816".
                    Case "IF S-9000 PR"
                        ConverteNomePAF = ConverteNomePAF + "16"
                        Select Case Firmware
                            Case "1.10"
                                ConverteNomePAF = ConverteNomePAF + "01"
                        End Select
                    ' "IF ST100" and "IF ST1000" are separate entries. The exact comparison stops
                    ' the shorter name from catching the longer one. ST100 with "02.00.00" gives
                    ' "381703".
                    Case "IF ST100"
                        ConverteNomePAF = ConverteNomePAF + "17"
                        Select Case Firmware
                            Case "01.00.03"
                                ConverteNomePAF = ConverteNomePAF + "01"
                            Case "01.00.04"
                                ConverteNomePAF = ConverteNomePAF + "02"
                            Case "02.00.00"
                                ConverteNomePAF = ConverteNomePAF + "03"
                        End Select
                    ' IF ST1000 takes code 18. "01.00.04" gives "381802", and "02.00.00" is not
                    ' listed, so it leaves "3818".
                    Case "IF ST1000"
                        ConverteNomePAF = ConverteNomePAF + "18"
                        Select Case Firmware
                            Case "01.00.03"
                                ConverteNomePAF = ConverteNomePAF + "01"
                            Case "01.00.04"
                                ConverteNomePAF = ConverteNomePAF + "02"
                        End Select
                    ' The MR family is written "MR 2550" and "MR 2570" with a space, but "MR-2571"
                    ' and "MR-2590" with a hyphen. Each entry must match the reported form. MR
                    ' 2550 with "V.3065" gives "380102".
                    Case "MR 2550"
                        ConverteNomePAF = ConverteNomePAF + "01"
                        Select Case Firmware
                            ' The MR 2550 firmware is matched with its "V." prefix included, so
                            ' "0036" alone would not match.
                            Case "V.0036"
                                ConverteNomePAF = ConverteNomePAF + "01"
                            Case "V.3065"
                                ConverteNomePAF = ConverteNomePAF + "02"
                        End Select
                    ' MR 2570 with firmware "A" gives "380203".
                    Case "MR 2570"
                        ConverteNomePAF = ConverteNomePAF + "02"
                        Select Case Firmware
                            ' Letter firmware is mapped as listed, not alphabetically. Under MR
                            ' 2570, "B" is 01, "C" is 02 and "A" is 03, while under MR-2571 "A" is
                            ' 01.
                            Case "B"
                                ConverteNomePAF = ConverteNomePAF + "01"
                            Case "C"
                                ConverteNomePAF = ConverteNomePAF + "02"
                            Case "A"
                                ConverteNomePAF = ConverteNomePAF + "03"
                        End Select
                    ' MR-2571 with firmware "B" gives "380302", while "B" under MR 2570 gives
                    ' "380201".
                    Case "MR-2571"
                        ConverteNomePAF = ConverteNomePAF + "03"
                        Select Case Firmware
                            Case "A"
                                ConverteNomePAF = ConverteNomePAF + "01"
                            Case "B"
                                ConverteNomePAF = ConverteNomePAF + "02"
                        End Select
                    ' MR-2590 with "1.18" gives "380402".
                    Case "MR-2590"
                        ConverteNomePAF = ConverteNomePAF + "04"
                        Select Case Firmware
                            Case "1.02"
                                ConverteNomePAF = ConverteNomePAF + "01"
                            Case "1.18"
                                ConverteNomePAF = ConverteNomePAF + "02"
                        End Select
                    ' S-2050 with "V03" gives "380502".
                    Case "S-2050"
                        ConverteNomePAF = ConverteNomePAF + "05"
                        Select Case Firmware
                            Case "V02"
                                ConverteNomePAF = ConverteNomePAF + "01"
                            Case "V03"
                                ConverteNomePAF = ConverteNomePAF + "02"
                        End Select
                    ' S-2070 mixes "V01" with a bare "1.0". "1.0" gives "380602".
                    Case "S-2070"
                        ConverteNomePAF = ConverteNomePAF + "06"
                        Select Case Firmware
                            Case "V01"
                                ConverteNomePAF = ConverteNomePAF + "01"
                            Case "1.0"
                                ConverteNomePAF = ConverteNomePAF + "02"
                        End Select
                    ' The ST200, ST120 and ST2000 entries come after the MR and S models in the
                    ' list but take codes 19, 20 and 21, continuing after ST1000's 18. ST200 with
                    ' "01.00.01" gives "381901".
                    Case "IF ST200"
                        ConverteNomePAF = ConverteNomePAF + "19"
                        Select Case Firmware
                            Case "01.00.01"
                                ConverteNomePAF = ConverteNomePAF + "01"
                        End Select
                    ' IF ST120 with "01.00.01" gives "382001". It shares its single firmware
                    ' string with ST200 and ST2000.
                    Case "IF ST120"
                        ConverteNomePAF = ConverteNomePAF + "20"
                        Select Case Firmware
                            Case "01.00.01"
                                ConverteNomePAF = ConverteNomePAF + "01"
                        End Select
                    ' IF ST2000 with "01.00.01" gives "382101".
                    Case "IF ST2000"
                        ConverteNomePAF = ConverteNomePAF + "21"
                        Select Case Firmware
                            Case "01.00.01"
                                ConverteNomePAF = ConverteNomePAF + "01"
                        End Select
                    ' An unlisted Sweda model gives "380000".
                    Case Else
                        ConverteNomePAF = ConverteNomePAF + "00"
                        Select Case Firmware
                        End Select
                        ConverteNomePAF = ConverteNomePAF + "00"
                End Select

            ElseIf InStr(MarcaECF, "ZPM") Then

                ' The ZPM model codes run from 01 to 25 in no list order, so check the whole list
                ' before assigning a code to a new model.
                ConverteNomePAF = "49"
                ' Several ZPM names are built from the same fragments (1EF, 2EFC, LOGGER, KIT),
                ' and whole-string matching is what keeps each one on its own code.
                Select Case ModeloECF
                    ' "KIT 2EA LOGGER" and "ZPM/2EA LOGGER" are separate entries with different
                    ' model codes (17 and 16). The prefix in the model string decides which code
                    ' is used.
                    Case "KIT 2EA LOGGER"
                        ConverteNomePAF = ConverteNomePAF + "17"
                        Select Case Firmware
                            Case "2.20"
                                ConverteNomePAF = ConverteNomePAF + "01"
                        End Select
                    ' KIT 2EFC LOGGER takes code 15, while ZPM/2EFC LOGGER below takes 13. The KIT
                    ' prefix alone changes the pair. With "2.00" this one gives "491501".
                    Case "KIT 2EFC LOGGER"
                        ConverteNomePAF = ConverteNomePAF + "15"
                        Select Case Firmware
                            Case "2.00"
                                ConverteNomePAF = ConverteNomePAF + "01"
                        End Select
                    ' "KIT ECF-IF ZPM/1EFNF" takes 25, while "ZPM/1EFNF" takes 04. With "1.00"
                    ' they give "492501" and "490401".
                    Case "KIT ECF-IF ZPM/1EFNF"
                        ConverteNomePAF = ConverteNomePAF + "25"
                        Select Case Firmware
                            Case "1.00"
                                ConverteNomePAF = ConverteNomePAF + "01"
                        End Select
                    ' KIT ZPM/2EFC takes 09 and ZPM/2EFC takes 08, with the same firmware table.
                    ' Firmware "3.00" gives "490903" and "490803".
                    Case "KIT ZPM/2EFC"
                        ConverteNomePAF = ConverteNomePAF + "09"
                        Select Case Firmware
                            Case "1.00"
                                ConverteNomePAF = ConverteNomePAF + "01"
                            Case "2.01"
                                ConverteNomePAF = ConverteNomePAF + "02"
                            Case "3.00"
                                ConverteNomePAF = ConverteNomePAF + "03"
                        End Select
                    ' ZPM/1E LOGGER with "1.00" gives "491001".
                    Case "ZPM/1E LOGGER"
                        ConverteNomePAF = ConverteNomePAF + "10"
                        Select Case Firmware
                            Case "1.00"
                                ConverteNomePAF = ConverteNomePAF + "01"
                        End Select
                    ' ZPM/1EF takes 01. Models whose names begin with it (1EFA, 1EFC, 1EFM, 1EFNF,
                    ' 1EFREST) are not caught by this case, because matching is exact. "1.00"
                    ' gives "490101".
                    Case "ZPM/1EF"
                        ConverteNomePAF = ConverteNomePAF + "01"
                        Select Case Firmware
                            Case "1.00"
                                ConverteNomePAF = ConverteNomePAF + "01"
                        End Select
                    ' ZPM/1EFA with "1.00" gives "490701".
                    Case "ZPM/1EFA"
                        ConverteNomePAF = ConverteNomePAF + "07"
                        Select Case Firmware
                            Case "1.00"
                                ConverteNomePAF = ConverteNomePAF + "01"
                        End Select
                    ' ZPM/1EFC starts its list at "3.00". "7.00" gives "492203", and "1.00" leaves
                    ' "4922".
                    Case "ZPM/1EFC"
                        ConverteNomePAF = ConverteNomePAF + "22"
                        Select Case Firmware
                            Case "3.00"
                                ConverteNomePAF = ConverteNomePAF + "01"
                            Case "4.00"
                                ConverteNomePAF = ConverteNomePAF + "02"
                            Case "7.00"
                                ConverteNomePAF = ConverteNomePAF + "03"
                        End Select
                    ' ZPM/1EFM has the longest ZPM firmware list. Traced example: "3.01" gives
                    ' "49", "02", "05", for a code of "490205".
                    Case "ZPM/1EFM"
                        ConverteNomePAF = ConverteNomePAF + "02"
                        Select Case Firmware
                            Case "1.00"
                                ConverteNomePAF = ConverteNomePAF + "01"
                            Case "2.00"
                                ConverteNomePAF = ConverteNomePAF + "02"
                            Case "3.00"
                                ConverteNomePAF = ConverteNomePAF + "03"
                            ' Under ZPM/1EFM, "2.01" is 04 and comes after "3.00" at 03. The
                            ' number follows this table, not the version order.
                            Case "2.01"
                                ConverteNomePAF = ConverteNomePAF + "04"
                            Case "3.01"
                                ConverteNomePAF = ConverteNomePAF + "05"
                            Case "4.00"
                                ConverteNomePAF = ConverteNomePAF + "06"
                            Case "5.00"
                                ConverteNomePAF = ConverteNomePAF + "07"
                        End Select
                    ' ZPM/1EFNF with "1.00" gives "490401".
                    Case "ZPM/1EFNF"
                        ConverteNomePAF = ConverteNomePAF + "04"
                        Select Case Firmware
                            Case "1.00"
                                ConverteNomePAF = ConverteNomePAF + "01"
                        End Select
                    ' ZPM/1EFREST takes 05, while the similar ZPM/1FIREST takes 23. "2.00" here
                    ' gives "490502".
                    Case "ZPM/1EFREST"
                        ConverteNomePAF = ConverteNomePAF + "05"
                        Select Case Firmware
                            Case "1.00"
                                ConverteNomePAF = ConverteNomePAF + "01"
                            Case "2.00"
                                ConverteNomePAF = ConverteNomePAF + "02"
                            Case "3.00"
                                ConverteNomePAF = ConverteNomePAF + "03"
                        End Select
                    ' ZPM/1FIM LOGGER with "2.00" gives "491401".
                    Case "ZPM/1FIM LOGGER"
                        ConverteNomePAF = ConverteNomePAF + "14"
                        Select Case Firmware
                            Case "2.00"
                                ConverteNomePAF = ConverteNomePAF + "01"
                        End Select
                    ' ZPM/1FIREST lists only "3.00", giving "492301".
                    Case "ZPM/1FIREST"
                        ConverteNomePAF = ConverteNomePAF + "23"
                        Select Case Firmware
                            Case "3.00"
                                ConverteNomePAF = ConverteNomePAF + "01"
                        End Select
                    ' ZPM/1FIT LOGGER with "03.03.04" gives "491207".
                    Case "ZPM/1FIT LOGGER"
                        ConverteNomePAF = ConverteNomePAF + "12"
                        Select Case Firmware
                            Case "2.00"
                                ConverteNomePAF = ConverteNomePAF + "01"
                            ' This model accepts both the short "2.00" form and the dotted
                            ' "03.00.00" form, and each form needs its own literal case.
                            Case "03.00.00"
                                ConverteNomePAF = ConverteNomePAF + "02"
                            Case "03.02.00"
                                ConverteNomePAF = ConverteNomePAF + "03"
                            Case "03.02.01"
                                ConverteNomePAF = ConverteNomePAF + "04"
                            Case "03.03.00"
                                ConverteNomePAF = ConverteNomePAF + "05"
                            Case "03.03.02"
                                ConverteNomePAF = ConverteNomePAF + "06"
                            Case "03.03.04"
                                ConverteNomePAF = ConverteNomePAF + "07"
                        End Select
                    ' ZPM/2E LOGGER with "1.00" gives "491101".
                    Case "ZPM/2E LOGGER"
                        ConverteNomePAF = ConverteNomePAF + "11"
                        Select Case Firmware
                            Case "1.00"
                                ConverteNomePAF = ConverteNomePAF + "01"
                        End Select
                    ' ZPM/2EA LOGGER with "2.20" gives "491601", and KIT 2EA LOGGER with the same
                    ' firmware gives "491701".
                    Case "ZPM/2EA LOGGER"
                        ConverteNomePAF = ConverteNomePAF + "16"
                        Select Case Firmware
                            Case "2.20"
                                ConverteNomePAF = ConverteNomePAF + "01"
                        End Select
                    ' ZPM/2EFC with "2.01" gives "490802".
                    Case "ZPM/2EFC"
                        ConverteNomePAF = ConverteNomePAF + "08"
                        Select Case Firmware
                            Case "1.00"
                                ConverteNomePAF = ConverteNomePAF + "01"
                            Case "2.01"
                                ConverteNomePAF = ConverteNomePAF + "02"
                            Case "3.00"
                                ConverteNomePAF = ConverteNomePAF + "03"
                        End Select
                    ' ZPM/2EFC LOGGER repeats the firmware table of ZPM/1FIT LOGGER entry for
                    ' entry. The two are separate copies, so a change made to one does not carry
                    ' over to the other. "03.02.01" gives "491304".
                    Case "ZPM/2EFC LOGGER"
                        ConverteNomePAF = ConverteNomePAF + "13"
                        Select Case Firmware
                            Case "2.00"
                                ConverteNomePAF = ConverteNomePAF + "01"
                            Case "03.00.00"
                                ConverteNomePAF = ConverteNomePAF + "02"
                            Case "03.02.00"
                                ConverteNomePAF = ConverteNomePAF + "03"
                            Case "03.02.01"
                                ConverteNomePAF = ConverteNomePAF + "04"
                            Case "03.03.00"
                                ConverteNomePAF = ConverteNomePAF + "05"
                            Case "03.03.02"
                                ConverteNomePAF = ConverteNomePAF + "06"
                            Case "03.03.04"
                                ConverteNomePAF = ConverteNomePAF + "07"
                        End Select
                    ' ZPM/2EFCO takes 24 and ZPM/2EFCR takes 06. Both are distinct from ZPM/2EFC.
                    ' "4.00" here gives "492401".
                    Case "ZPM/2EFCO"
                        ConverteNomePAF = ConverteNomePAF + "24"
                        Select Case Firmware
                            Case "4.00"
                                ConverteNomePAF = ConverteNomePAF + "01"
                        End Select
                    ' ZPM/2EFCR with "1.00" gives "490601".
                    Case "ZPM/2EFCR"
                        ConverteNomePAF = ConverteNomePAF + "06"
                        Select Case Firmware
                            Case "1.00"
                                ConverteNomePAF = ConverteNomePAF + "01"
                        End Select
                    ' ZPM/2EFE with "1.00" gives "490301".
                    Case "ZPM/2EFE"
                        ConverteNomePAF = ConverteNomePAF + "03"
                        Select Case Firmware
                            Case "1.00"
                                ConverteNomePAF = ConverteNomePAF + "01"
                        End Select
                    ' ZPM/2FMMO LOGGER takes 21 and ZPM/2FTMA LOGGER takes 20, both with "2.20" as
                    ' 01, giving "492101" and "492001".
                    Case "ZPM/2FMMO LOGGER"
                        ConverteNomePAF = ConverteNomePAF + "21"
                        Select Case Firmware
                            Case "2.20"
                                ConverteNomePAF = ConverteNomePAF + "01"
                        End Select
                    Case "ZPM/2FTMA LOGGER"
                        ConverteNomePAF = ConverteNomePAF + "20"
                        Select Case Firmware
                            Case "2.20"
                                ConverteNomePAF = ConverteNomePAF + "01"
                        End Select
                    ' ZPM/3EF LOGGER lists a "V2.10" string ahead of the dotted forms. "03.03.02"
                    ' gives "491804".
                    Case "ZPM/3EF LOGGER"
                        ConverteNomePAF = ConverteNomePAF + "18"
                        Select Case Firmware
                            Case "V2.10"
                                ConverteNomePAF = ConverteNomePAF + "01"
                            Case "03.00.00"
                                ConverteNomePAF = ConverteNomePAF + "02"
                            Case "03.03.01"
                                ConverteNomePAF = ConverteNomePAF + "03"
                            Case "03.03.02"
                                ConverteNomePAF = ConverteNomePAF + "04"
                        End Select
                    ' ZPM/3EFC LOGGER with "03.00.00" gives "491902".
                    Case "ZPM/3EFC LOGGER"
                        ConverteNomePAF = ConverteNomePAF + "19"
                        Select Case Firmware
                            Case "V2.10"
                                ConverteNomePAF = ConverteNomePAF + "01"
                            Case "03.00.00"
                                ConverteNomePAF = ConverteNomePAF + "02"
                        End Select
                    ' An unlisted ZPM model gives "490000".
                    Case Else
                        ConverteNomePAF = ConverteNomePAF + "00"
                        Select Case Firmware
                        End Select
                        ConverteNomePAF = ConverteNomePAF + "00"
                End Select

            ElseIf InStr(MarcaECF, "ELGIN") Then

                ' Elgin names begin "14". Only MarcaECF is tested for the brand, so a model string
                ' that contains "ELGIN" plays no part in choosing this branch.
                ConverteNomePAF = "14"
                Select Case ModeloECF
                    ' Under 10000-S, "V6.2" is 05 and "V5.2" is 06, so the codes follow the list
                    ' and not the version order. "V6.2" gives "140105".
                    Case "10000-S"
                        ConverteNomePAF = ConverteNomePAF + "01"
                        Select Case Firmware
                            Case "V1.0"
                                ConverteNomePAF = ConverteNomePAF + "01"
                            Case "V1.1"
                                ConverteNomePAF = ConverteNomePAF + "02"
                            Case "V1.2"
                                ConverteNomePAF = ConverteNomePAF + "03"
                            Case "V4.2"
                                ConverteNomePAF = ConverteNomePAF + "04"
                            Case "V6.2"
                                ConverteNomePAF = ConverteNomePAF + "05"
                            Case "V5.2"
                                ConverteNomePAF = ConverteNomePAF + "06"
                        End Select
                    ' "10000-S1" is a separate key from "10000-S". "V5.3" gives "140204".
                    Case "10000-S1"
                        ConverteNomePAF = ConverteNomePAF + "02"
                        Select Case Firmware
                            Case "V1.3"
                                ConverteNomePAF = ConverteNomePAF + "01"
                            Case "V2.3"
                                ConverteNomePAF = ConverteNomePAF + "02"
                            Case "V3.3"
                                ConverteNomePAF = ConverteNomePAF + "03"
                            Case "V5.3"
                                ConverteNomePAF = ConverteNomePAF + "04"
                        End Select
                    ' 12000-S with "V5.1" gives "140302".
                    Case "12000-S"
                        ConverteNomePAF = ConverteNomePAF + "03"
                        Select Case Firmware
                            Case "V2.1"
                                ConverteNomePAF = ConverteNomePAF + "01"
                            Case "V5.1"
                                ConverteNomePAF = ConverteNomePAF + "02"
                        End Select
                    ' 600-2E-OL with "FPO-400" gives "140401".
                    Case "600-2E-OL"
                        ConverteNomePAF = ConverteNomePAF + "04"
                        Select Case Firmware
                            ' Some Elgin models report a firmware string such as "FPO-400" or
                            ' "FPE-301" rather than a version number. It is still matched
                            ' literally.
                            Case "FPO-400"
                                ConverteNomePAF = ConverteNomePAF + "01"
                        End Select
                    ' 800-S with "V.02.200" gives "140502".
                    Case "800-S"
                        ConverteNomePAF = ConverteNomePAF + "05"
                        Select Case Firmware
                            ' The "V.01.000" form is specific to this model. "V1.0" under 800-S2
                            ' and 10000-S is a different string.
                            Case "V.01.000"
                                ConverteNomePAF = ConverteNomePAF + "01"
                            Case "V.02.200"
                                ConverteNomePAF = ConverteNomePAF + "02"
                        End Select
                    ' 800-S2 with "V1.0" gives "140601".
                    Case "800-S2"
                        ConverteNomePAF = ConverteNomePAF + "06"
                        Select Case Firmware
                            Case "V1.0"
                                ConverteNomePAF = ConverteNomePAF + "01"
                        End Select
                    ' "ELGIN FIT" with "01.00.08" gives "140702". IF 6000TH lists the same two
                    ' firmware strings under its own model code.
                    Case "ELGIN FIT"
                        ConverteNomePAF = ConverteNomePAF + "07"
                        Select Case Firmware
                            Case "01.00.00"
                                ConverteNomePAF = ConverteNomePAF + "01"
                            Case "01.00.08"
                                ConverteNomePAF = ConverteNomePAF + "02"
                        End Select
                    ' IF 400 1E-EP and IF 400 2E both accept "FPE-301" but give "140801" and
                    ' "140901", because the model pair differs.
                    Case "IF 400 1E-EP"
                        ConverteNomePAF = ConverteNomePAF + "08"
                        Select Case Firmware
                            Case "FPE-301"
                                ConverteNomePAF = ConverteNomePAF + "01"
                        End Select
                    ' IF 400 2E with "FPE-302" gives "140902". That string is not listed under IF
                    ' 400 1E-EP.
                    Case "IF 400 2E"
                        ConverteNomePAF = ConverteNomePAF + "09"
                        Select Case Firmware
                            Case "FPE-301"
                                ConverteNomePAF = ConverteNomePAF + "01"
                            Case "FPE-302"
                                ConverteNomePAF = ConverteNomePAF + "02"
                        End Select
                    ' IF 500 1E with "FCP-500" gives "141002".
                    Case "IF 500 1E"
                        ConverteNomePAF = ConverteNomePAF + "10"
                        Select Case Firmware
                            Case "FCP-201"
                                ConverteNomePAF = ConverteNomePAF + "01"
                            Case "FCP-500"
                                ConverteNomePAF = ConverteNomePAF + "02"
                        End Select
                    ' IF 6000TH with "01.00.08" gives "141102".
                    Case "IF 6000TH"
                        ConverteNomePAF = ConverteNomePAF + "11"
                        Select Case Firmware
                            Case "01.00.00"
                                ConverteNomePAF = ConverteNomePAF + "01"
                            Case "01.00.08"
                                ConverteNomePAF = ConverteNomePAF + "02"
                        End Select
                    ' FX7 and X5 share the firmware "01.00.07", giving "141201" and "141301".
                    Case "FX7"
                        ConverteNomePAF = ConverteNomePAF + "12"
                        Select Case Firmware
                            Case "01.00.07"
                                ConverteNomePAF = ConverteNomePAF + "01"
                        End Select
                    Case "X5"
                        ConverteNomePAF = ConverteNomePAF + "13"
                        Select Case Firmware
                            Case "01.00.07"
                                ConverteNomePAF = ConverteNomePAF + "01"
                        End Select
                    ' An unlisted Elgin model gives "140000". Like the other fallbacks, it leaves
                    ' the name at full width, so the serial and date still start at the seventh
                    ' character.
                    Case Else
                        ConverteNomePAF = ConverteNomePAF + "00"
                        Select Case Firmware
                        End Select
                        ' This second "00" stands for the firmware on the fallback path. It is
                        ' added without any check, so the firmware string never reaches the output
                        ' here.
                        ConverteNomePAF = ConverteNomePAF + "00"
                End Select

            End If

            ' Appends the fixed suffix to whatever code was built above. The layout is the code,
            ' then the last 14 serial characters, then the day as two digits, the month as two
            ' digits, the year as four digits, then ".txt". Example: Daruma FS-345 with firmware
            ' "1.20" gives code "080504". With serial "ABCDEF12345678901234" and a date of 5 March
            ' 2012, the name is "0805041234567890123405032012.txt". A serial shorter than 14
            ' characters is used whole and not padded, so the name gets shorter. CDate parses
            ' arzData with the current culture, so "03/05/2012" is 3 May under a day-first culture
            ' and 5 March under a month-first one.
            ConverteNomePAF = ConverteNomePAF + Strings.Right(SerieECF, 14) + CDbl2(CStr(CDate(arzData).Day)).ToString("00") + CDbl2(CStr(CDate(arzData).Month)).ToString("00") + CDbl2(CStr(CDate(arzData).Year)).ToString("0000") + ".txt"

        Catch ex As Exception
            ' Every failure ends here, mainly CDate rejecting arzData. The caller gets no
            ' exception, only a message box. The function then returns whatever was built before
            ' the failing statement. A bad date therefore returns the bare six-digit code, such as
            ' "080504", with no serial, date or extension.
            MsgBox(ex.Message)
        End Try

    End Function

End Class
