' Shrinks the text of four display controls as their content grows, so longer product names,
' observations and quantities still fit. One method measures each control's text length and maps
' it through fixed length bands to an Arial bold size. It then writes that size to each of the
' control's four font properties. The controls are passed in untyped and reached by late binding,
' so they need only expose Text and those font properties.
Imports System.Data.SqlClient
Imports DevExpress.XtraPrinting

Partial Public Class FRM_Monitor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The parameters have no declared types, so they are Object and every member access is
    ''' resolved at run time. A control that lacks Text, DisabledFont, DownFont, Font or MouseInFont
    ''' raises an error at the point it is touched. The four blocks run in a fixed order: product,
    ''' observation, requested quantity, delivered quantity. Each block depends only on its own
    ''' control, so the call can be repeated whenever the texts change.
    ''' </summary>
    Private Sub TamanhoFonte(ByVal CampoProduto, ByVal CampoObservação, ByVal QuantidadeSolicitada, ByVal QuantidadeEntregue)
        ' Any exception, from late binding or from font creation, is caught and ignored. Controls
        ' handled before the failure keep their new fonts, and the later ones keep whatever they
        ' had.
        Try

            ' The product name keeps 15.75 pt up to 12 characters. Each extra character from 13 to
            ' 15 takes one point off, 16 or 17 characters share 11.75 pt, and anything longer
            ' falls to 10.75 pt. For example, a name of eight letters, a space and nine letters is
            ' 18 characters and lands in Case Else at 10.75.
            Select Case Len(CampoProduto.Text)
                Case 0 To 12
                    CampoProduto.DisabledFont = New Font("Arial", 15.75, FontStyle.Bold)
                    CampoProduto.DownFont = New Font("Arial", 15.75, FontStyle.Bold)
                    ' Only this assignment spells out GraphicsUnit.Point and character set 0. The
                    ' three-argument constructor on the neighbouring lines also measures in
                    ' points, so all four properties end up with the same size and style.
                    CampoProduto.Font = New Font("Arial", 15.75, (FontStyle.Bold), GraphicsUnit.Point, CByte(0))
                    CampoProduto.MouseInFont = New Font("Arial", 15.75, FontStyle.Bold)
                Case 13
                    CampoProduto.DisabledFont = New Font("Arial", 14.75, FontStyle.Bold)
                    CampoProduto.DownFont = New Font("Arial", 14.75, FontStyle.Bold)
                    CampoProduto.Font = New Font("Arial", 14.75, (FontStyle.Bold), GraphicsUnit.Point, CByte(0))
                    CampoProduto.MouseInFont = New Font("Arial", 14.75, FontStyle.Bold)
                Case 14
                    CampoProduto.DisabledFont = New Font("Arial", 13.75, FontStyle.Bold)
                    CampoProduto.DownFont = New Font("Arial", 13.75, FontStyle.Bold)
                    CampoProduto.Font = New Font("Arial", 13.75, (FontStyle.Bold), GraphicsUnit.Point, CByte(0))
                    CampoProduto.MouseInFont = New Font("Arial", 13.75, FontStyle.Bold)
                Case 15
                    CampoProduto.DisabledFont = New Font("Arial", 12.75, FontStyle.Bold)
                    CampoProduto.DownFont = New Font("Arial", 12.75, FontStyle.Bold)
                    CampoProduto.Font = New Font("Arial", 12.75, (FontStyle.Bold), GraphicsUnit.Point, CByte(0))
                    CampoProduto.MouseInFont = New Font("Arial", 12.75, FontStyle.Bold)
                Case 16, 17
                    CampoProduto.DisabledFont = New Font("Arial", 11.75, FontStyle.Bold)
                    CampoProduto.DownFont = New Font("Arial", 11.75, FontStyle.Bold)
                    CampoProduto.Font = New Font("Arial", 11.75, (FontStyle.Bold), GraphicsUnit.Point, CByte(0))
                    CampoProduto.MouseInFont = New Font("Arial", 11.75, FontStyle.Bold)
                ' Case Else covers 18 characters and above with no upper limit, so every longer
                ' name stays at the smallest size, 10.75 pt.
                Case Else
                    CampoProduto.DisabledFont = New Font("Arial", 10.75, FontStyle.Bold)
                    CampoProduto.DownFont = New Font("Arial", 10.75, FontStyle.Bold)
                    CampoProduto.Font = New Font("Arial", 10.75, (FontStyle.Bold), GraphicsUnit.Point, CByte(0))
                    CampoProduto.MouseInFont = New Font("Arial", 10.75, FontStyle.Bold)
            End Select

            ' Observation text allows far more characters before shrinking. Up to 68 characters
            ' stay at 9.75 pt, 69 to 75 use 8.75, 76 to 78 use 8.5, and 79 or more bottom out at
            ' 8.25. A 70-character note therefore gets 8.75 pt.
            Select Case Len(CampoObservação.Text)
                Case 0 To 68
                    CampoObservação.DisabledFont = New Font("Arial", 9.75, FontStyle.Bold)
                    CampoObservação.DownFont = New Font("Arial", 9.75, FontStyle.Bold)
                    CampoObservação.Font = New Font("Arial", 9.75, (FontStyle.Bold), GraphicsUnit.Point, CByte(0))
                    CampoObservação.MouseInFont = New Font("Arial", 9.75, FontStyle.Bold)
                Case 69 To 75
                    CampoObservação.DisabledFont = New Font("Arial", 8.75, FontStyle.Bold)
                    CampoObservação.DownFont = New Font("Arial", 8.75, FontStyle.Bold)
                    CampoObservação.Font = New Font("Arial", 8.75, (FontStyle.Bold), GraphicsUnit.Point, CByte(0))
                    CampoObservação.MouseInFont = New Font("Arial", 8.75, FontStyle.Bold)
                Case 76 To 78
                    CampoObservação.DisabledFont = New Font("Arial", 8.5, FontStyle.Bold)
                    CampoObservação.DownFont = New Font("Arial", 8.5, FontStyle.Bold)
                    CampoObservação.Font = New Font("Arial", 8.5, (FontStyle.Bold), GraphicsUnit.Point, CByte(0))
                    CampoObservação.MouseInFont = New Font("Arial", 8.5, FontStyle.Bold)
                Case Else
                    CampoObservação.DisabledFont = New Font("Arial", 8.25, FontStyle.Bold)
                    CampoObservação.DownFont = New Font("Arial", 8.25, FontStyle.Bold)
                    CampoObservação.Font = New Font("Arial", 8.25, (FontStyle.Bold), GraphicsUnit.Point, CByte(0))
                    CampoObservação.MouseInFont = New Font("Arial", 8.25, FontStyle.Bold)
            End Select

            ' The requested quantity starts large and drops in uneven steps: 20.25 pt for up to
            ' three characters, 18.25 at four, 14.25 at five, 12.25 at six and 10.25 from seven
            ' on. Separators and decimal marks count toward the length just as digits do. So a
            ' text of one digit, a separator and three digits has length 5 and gets 14.25 pt.
            Select Case Len(QuantidadeSolicitada.Text)
                Case 0, 1, 2, 3
                    QuantidadeSolicitada.DisabledFont = New Font("Arial", 20.25, FontStyle.Bold)
                    QuantidadeSolicitada.DownFont = New Font("Arial", 20.25, FontStyle.Bold)
                    QuantidadeSolicitada.Font = New Font("Arial", 20.25, (FontStyle.Bold), GraphicsUnit.Point, CByte(0))
                    QuantidadeSolicitada.MouseInFont = New Font("Arial", 20.25, FontStyle.Bold)
                Case 4
                    QuantidadeSolicitada.DisabledFont = New Font("Arial", 18.25, FontStyle.Bold)
                    QuantidadeSolicitada.DownFont = New Font("Arial", 18.25, FontStyle.Bold)
                    QuantidadeSolicitada.Font = New Font("Arial", 18.25, (FontStyle.Bold), GraphicsUnit.Point, CByte(0))
                    QuantidadeSolicitada.MouseInFont = New Font("Arial", 18.25, FontStyle.Bold)
                Case 5
                    QuantidadeSolicitada.DisabledFont = New Font("Arial", 14.25, FontStyle.Bold)
                    QuantidadeSolicitada.DownFont = New Font("Arial", 14.25, FontStyle.Bold)
                    QuantidadeSolicitada.Font = New Font("Arial", 14.25, (FontStyle.Bold), GraphicsUnit.Point, CByte(0))
                    QuantidadeSolicitada.MouseInFont = New Font("Arial", 14.25, FontStyle.Bold)
                Case 6
                    QuantidadeSolicitada.DisabledFont = New Font("Arial", 12.25, FontStyle.Bold)
                    QuantidadeSolicitada.DownFont = New Font("Arial", 12.25, FontStyle.Bold)
                    QuantidadeSolicitada.Font = New Font("Arial", 12.25, (FontStyle.Bold), GraphicsUnit.Point, CByte(0))
                    QuantidadeSolicitada.MouseInFont = New Font("Arial", 12.25, FontStyle.Bold)
                Case Else
                    QuantidadeSolicitada.DisabledFont = New Font("Arial", 10.25, FontStyle.Bold)
                    QuantidadeSolicitada.DownFont = New Font("Arial", 10.25, FontStyle.Bold)
                    QuantidadeSolicitada.Font = New Font("Arial", 10.25, (FontStyle.Bold), GraphicsUnit.Point, CByte(0))
                    QuantidadeSolicitada.MouseInFont = New Font("Arial", 10.25, FontStyle.Bold)
            End Select

            ' The delivered quantity uses exactly the same bands and sizes as the requested
            ' quantity. Two values of equal length shown side by side are therefore drawn at the
            ' same size.
            Select Case Len(QuantidadeEntregue.Text)
                Case 0, 1, 2, 3
                    QuantidadeEntregue.DisabledFont = New Font("Arial", 20.25, FontStyle.Bold)
                    QuantidadeEntregue.DownFont = New Font("Arial", 20.25, FontStyle.Bold)
                    QuantidadeEntregue.Font = New Font("Arial", 20.25, (FontStyle.Bold), GraphicsUnit.Point, CByte(0))
                    QuantidadeEntregue.MouseInFont = New Font("Arial", 20.25, FontStyle.Bold)
                    Exit Sub
                Case 4
                    QuantidadeEntregue.DisabledFont = New Font("Arial", 18.25, FontStyle.Bold)
                    QuantidadeEntregue.DownFont = New Font("Arial", 18.25, FontStyle.Bold)
                    QuantidadeEntregue.Font = New Font("Arial", 18.25, (FontStyle.Bold), GraphicsUnit.Point, CByte(0))
                    QuantidadeEntregue.MouseInFont = New Font("Arial", 18.25, FontStyle.Bold)
                    Exit Sub
                Case 5
                    QuantidadeEntregue.DisabledFont = New Font("Arial", 14.25, FontStyle.Bold)
                    QuantidadeEntregue.DownFont = New Font("Arial", 14.25, FontStyle.Bold)
                    QuantidadeEntregue.Font = New Font("Arial", 14.25, (FontStyle.Bold), GraphicsUnit.Point, CByte(0))
                    QuantidadeEntregue.MouseInFont = New Font("Arial", 14.25, FontStyle.Bold)
                    Exit Sub
                Case 6
                    QuantidadeEntregue.DisabledFont = New Font("Arial", 12.25, FontStyle.Bold)
                    QuantidadeEntregue.DownFont = New Font("Arial", 12.25, FontStyle.Bold)
                    QuantidadeEntregue.Font = New Font("Arial", 12.25, (FontStyle.Bold), GraphicsUnit.Point, CByte(0))
                    QuantidadeEntregue.MouseInFont = New Font("Arial", 12.25, FontStyle.Bold)
                    Exit Sub
                Case Else
                    ' From seven characters on, every delivered quantity gets 10.25 pt, the same
                    ' floor used for the requested quantity above.
                    QuantidadeEntregue.DisabledFont = New Font("Arial", 10.25, FontStyle.Bold)
                    QuantidadeEntregue.DownFont = New Font("Arial", 10.25, FontStyle.Bold)
                    QuantidadeEntregue.Font = New Font("Arial", 10.25, (FontStyle.Bold), GraphicsUnit.Point, CByte(0))
                    QuantidadeEntregue.MouseInFont = New Font("Arial", 10.25, FontStyle.Bold)
                    Exit Sub
            End Select


        Catch ex As Exception

        End Try
    End Sub

End Class
