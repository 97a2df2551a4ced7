' Configures C1FlexGrid controls from a list of column descriptions and keeps the styles used to
' mark cells. SetGrid reads lColonne, SolaLettura and SelectionMode, which the caller sets
' beforehand. From them it builds header rows, column widths, editing rules, maps and combos, then
' sizes the grid to its visible columns. It also creates the named styles in StiliCella, which
' InGrid applies when it writes a value, so SetGrid has to run first on the same instance.
' GetMaxLength reads a StringLength attribute from a property of a given type.
Imports System.ComponentModel.DataAnnotations
Imports C1.Win
Imports C1.Win.FlexGrid

Public Class GestioneGriglie


    ''' <summary>
    ''' Stile delle celle di una griglia
    ''' </summary>
    Structure sStiliCella
        ''' <summary>
        ''' SetGrid refills every field with a style added to the grid it is configuring, so this
        ''' set belongs to the last grid passed to SetGrid.
        ''' </summary>
        Public csStandard As CellStyle
        Public csSelezionata As CellStyle
        Public csModificata As CellStyle
        Public csErrore As CellStyle
        Public csForzato As CellStyle
        Public csWarning As CellStyle
        Public csDPRiservati As CellStyle
        Public csDPCodice As CellStyle
        Public csDPCodiceXL As CellStyle
        Public csDPData As CellStyle
        Public csDPNumero As CellStyle
    End Structure


    ''' <summary>
    ''' Elenco formati colonna griglie
    ''' </summary>
    Enum TipoFormato
        Standard = -1
        Num2Decimali = -16
        Num3Decimali = -17
        Num5Decimali = -19
    End Enum


    Public Sub SetGrid(Grid As C1FlexGrid, Optional NomeFont As String = "Arial", Optional DimensioneFont As Single = 9)

        ' Starts at 30 and grows with each visible column, so it becomes the grid's total width;
        ' two visible columns of 100 and 80 give 30 + 100 + 80 = 210.
        Dim RiferimentoColonna As Integer = 30

        Try

            With Grid

                'inizializzo la griglia
                .AllowMerging = AllowMergingEnum.Free
                ' The first column's header list sets the number of fixed rows, so lColonne needs
                ' at least one entry. Every other column's Intestazione must be at least as long,
                ' or the loop below throws and the Try ends the setup.
                .Rows.Fixed = lColonne(0).Intestazione.Count
                .Font = New Font(NomeFont, DimensioneFont)

                Dim Altezza As Single
                Dim arrSize As SizeF
                Using g As Graphics = .CreateGraphics

                    arrSize = g.MeasureString("W", .Font)

                    Altezza = arrSize.Height
                    ' Row height is the font's line height plus an 8 pixel margin; a measured
                    ' height of 14.8 gives Int(14.8) + 8 = 22.
                    .Rows.DefaultSize = Int(Altezza) + 8

                End Using

                ' In read-only mode the whole grid refuses edits, and the header colour below
                ' makes that mode visible.
                .AllowEditing = Not (SolaLettura)
                .SelectionMode = SelectionMode
                'colore riga intestazione
                If SolaLettura Then
                    .Styles.Fixed.BackColor = Color.LightCyan
                Else
                    .Styles.Fixed.BackColor = Color.MediumSeaGreen
                End If

                .Styles.Fixed.Font = New Font(NomeFont, DimensioneFont, FontStyle.Bold)
                .Styles.Fixed.TextAlign = TextAlignEnum.CenterCenter

                'estensione stalie
                StiliCella.csSelezionata = .Styles.Add("CellaSelezionata")
                StiliCella.csSelezionata.BackColor = Color.LightCyan

                StiliCella.csModificata = .Styles.Add("CellaModificata")
                StiliCella.csModificata.BackColor = Color.LightGreen

                StiliCella.csStandard = .Styles.Add("CellaStandard")
                StiliCella.csStandard.BackColor = Color.White

                StiliCella.csErrore = .Styles.Add("CellaErrore")
                StiliCella.csErrore.BackColor = Color.OrangeRed

                StiliCella.csForzato = .Styles.Add("CellaForzata")
                StiliCella.csForzato.BackColor = Color.Yellow

                StiliCella.csWarning = .Styles.Add("CellaWarning")
                ' Warning, forced and reserved cells share yellow, so they cannot be told apart by
                ' colour alone.
                StiliCella.csWarning.BackColor = Color.Yellow

                StiliCella.csDPRiservati = .Styles.Add("CellaDPRiservato")
                StiliCella.csDPRiservati.BackColor = Color.Yellow


                'colore delle tabelle DP
                StiliCella.csDPCodice = .Styles.Add("CellaDPCodice")
                StiliCella.csDPCodice.BackColor = Color.PeachPuff
                StiliCella.csDPCodiceXL = .Styles.Add("CellaDPCodiceXL")
                StiliCella.csDPCodiceXL.BackColor = Color.Chocolate
                StiliCella.csDPData = .Styles.Add("CellaDPData")
                StiliCella.csDPData.BackColor = Color.SandyBrown
                StiliCella.csDPNumero = .Styles.Add("CellaDPNumero")
                StiliCella.csDPNumero.BackColor = Color.OrangeRed


                'nosic x evt riga
                .Cols(0).Width = 10

                'le colonne della griglia
                For Each col As cColonna In lColonne

                    'le etichette
                    For i As Integer = 0 To .Rows.Fixed - 1

                        .Item(i, col.Colonna) = col.Intestazione(i)
                        ' Together with AllowMergingEnum.Free on the grid, this lets adjacent
                        ' header cells with the same text merge into one label.
                        .Rows(i).AllowMerging = True

                    Next

                    'la larghezza
                    If col.Autosize Then

                        .AutoSizeCol(col.Colonna)

                    Else

                        Select Case col.Larghezza
                            Case < -1
                                ' A width below -1 means "as wide as this many characters": -5
                                ' with Carattere "0" measures "00000" in the grid font and uses
                                ' that pixel width.
                                Dim s As String = StrDup(Math.Abs(col.Larghezza), col.Carattere)
                                Using g As Graphics = .CreateGraphics

                                    With .Cols(col.Colonna)
                                        arrSize = g.MeasureString(s, Grid.Font)
                                        .Width = arrSize.Width
                                    End With

                                End Using

                            Case -1
                                .Cols(col.Colonna).Width = col.Larghezza

                            Case > -1
                                .Cols(col.Colonna).Width = col.Larghezza

                        End Select

                    End If

                    'se non editabile coloro lo sfondo
                    .Cols(col.Colonna).AllowEditing = col.AllowEditing
                    If col.AllowEditing = False Then
                        ' StyleNew gives the column its own style, so the grey background marks
                        ' only the read-only columns.
                        .Cols(col.Colonna).StyleNew.BackColor = Color.LightGray
                    End If

                    'Il Dictionary se presente
                    If Not IsNothing(col.Dict) Then
                        .Cols(col.Colonna).DataMap = col.Dict
                    End If

                    'se indicato il formato
                    .Cols(col.Colonna).Format = col.Formato

                    'la visibilità
                    .Cols(col.Colonna).Visible = col.Visibile

                    'l'allineamento
                    .Cols(col.Colonna).TextAlign = col.Allineamento

                    'len massima
                    If col.MaxLength > 0 Then
                        .Cols(col.Colonna).MaxLength = col.MaxLength
                    End If

                    'Tengo conto della larghezza per definire le dimensioni della griglia
                    If .Cols(col.Colonna).Visible Then
                        If .Cols(col.Colonna).Width >= 0 Then
                            RiferimentoColonna += .Cols(col.Colonna).Width
                        Else
                            ' A visible column whose width reads below zero adds a flat 18 pixels
                            ' to the total instead.
                            RiferimentoColonna += 18
                        End If
                    End If

                    'combo
                    If Not IsNothing(col.ComboList) Then
                        .Cols(col.Colonna).ComboList = col.ComboList

                    End If

                Next

                'larghezza grid
                .Width = RiferimentoColonna

            End With

        Catch ex As Exception
        Finally
        End Try

    End Sub

    ''' <summary>
    ''' Scrive nella griglia un dato formattandolo con lo stile modificato
    ''' </summary>
    Public Sub InGrid(Grid As C1FlexGrid, riga As Integer, colonna As Integer, Valore As String)

        ' Depends on SetGrid having created csModificata, so the written cell is shown in light
        ' green as changed.
        Grid(riga, colonna) = Valore
        Grid.SetCellStyle(riga, colonna, StiliCella.csModificata)

    End Sub

    ''' <summary>
    ''' Returns the MaximumLength of the property's StringLength attribute, for example 50 for
    ''' StringLength(50). It returns 0 when the attribute is absent, and also when the property does
    ''' not exist, because GetProperty then yields Nothing and the exception is caught. SetGrid
    ''' applies a MaxLength only when it is above 0.
    ''' </summary>
    Public Function GetMaxLength(Of T)(propertyName As String) As Integer

        Dim maxLength As Integer = 0

        Try

            ' leggo la decorazione StringLength della proprietà e verifico che sia definita
            Dim decorazione As StringLengthAttribute = CType(Attribute.GetCustomAttribute(GetType(T).GetProperty(propertyName), GetType(StringLengthAttribute)), StringLengthAttribute)
            If decorazione IsNot Nothing Then
                maxLength = decorazione.MaximumLength
            End If

        Catch ex As Exception
        End Try

        Return maxLength

    End Function

    Public Class cCellaSelezionata
        Public row As Integer
        Public col As Integer
        Public valore As Object
        Public Style As CellStyle
    End Class

    Public CellaSelezionata As New cCellaSelezionata

    Public StiliCella As sStiliCella
    Public lColonne As New List(Of cColonna)

    ''' <summary>
    ''' SetGrid reads this flag to set grid editing and the header colour, so it has to be set
    ''' before that call.
    ''' </summary>
    Public SolaLettura As Boolean = False
    ''' <summary>
    ''' SetGrid copies this value onto the grid; changing it afterwards has no effect until SetGrid
    ''' runs again.
    ''' </summary>
    Public SelectionMode As System.Windows.Forms.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended

End Class
