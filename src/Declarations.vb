Option Explicit On

Imports System.Windows.Forms
Imports Melnotra_ObjImpression64

Module Declarations

    'Base
    Public vgTypeBdd As Int16
    Public vgChaineCo As String
    Public vgNomBdD As String
    Public vgNomServeur As String
    Public vgUserBdD As String
    Public vgPasswBdD As String
    ''' <summary>
    ''' Shared connection used by OuvrirDataSet and ExecuteSQL. Those routines only read it; opening
    ''' and closing it happen outside this module.
    ''' </summary>
    Public vgCnnKaizen As OleDb.OleDbConnection
    ''' <summary>
    ''' When this is not Nothing, OuvrirDataSet and ExecuteSQL attach it to every command they
    ''' build, so all their queries run inside the same transaction. Leave it Nothing when no
    ''' transaction is open.
    ''' </summary>
    Public vgTransaction As OleDb.OleDbTransaction


    'Date Heure
    Public Obj_Dates As New CL_ObjetDate

    'Divers
    Public RetourValide As Boolean
    Public NumDelem As Int16


    Public vgTypeAction As Int16
    Public vgIdSuggest As String
    Public vgIdProjet As String
    Public vgIdSourceSuggestion As String 'OrigineSugg
    Public vgShChoixGestionSuggest As Int16

    'Vars Format Date Heure
    Public FormatDateEcr As String
    ''' <summary>
    ''' Format string that AfficheDate uses for type 1, date plus time. FormatDateEcr above is its
    ''' type 0 counterpart.
    ''' </summary>
    Public FormatDHEcr As String
    ''' <summary>
    ''' Separator that ChangeChampDate inserts after the day and month digits and checks for when
    ''' the user types one. It should be a single character, because the typing logic counts
    ''' positions 2 and 5.
    ''' </summary>
    Public vgStrSepDate As String
    ''' <summary>
    ''' Placed between hours, minutes and seconds by the time branch of AfficheDate.
    ''' </summary>
    Public vgStrSepHeure As String

    Public CaptionFenetre As String
    Public RepertoireApplication As String

    Public ObjImpression As New classe_ObjImpression

    Public vgBoolDroitParam As Boolean
    Public vgBoolDroitSuggest As Boolean
    Public vgBoolDroitProjet As Boolean

    Public vgIdPersUtil As String

    Public vgRepTravail As String

    ''' <summary>
    ''' The String and DBNull overloads let a caller pass a raw data field and get text back. A null
    ''' field gives an empty string instead of an error.
    ''' </summary>
    Function AfficheStr(ByVal varChamp As String) As String
        Return varChamp
    End Function

    Function AfficheStr(ByVal varChamp As DBNull) As String
        Return ""
    End Function

    ''' <summary>
    ''' The iType value picks the layout. 0 uses FormatDateEcr and 1 uses FormatDHEcr. Any other
    ''' value, including negatives, gives hours, minutes and seconds joined by vgStrSepHeure.
    ''' </summary>
    Function AfficheDate(iType As Integer, ByVal varChamp As Date) As String
        Select Case iType
            Case 0 'Date
                Return varChamp.ToString(FormatDateEcr)
            Case 1 ' Date & Heure
                Return varChamp.ToString(FormatDHEcr)
            Case Else
                Return varChamp.ToString("HH" & vgStrSepHeure & "mm" & vgStrSepHeure & "ss")
        End Select
    End Function

    Function AfficheDate(ByVal iType As Integer, ByVal varChamp As DBNull) As String
        Return ""
    End Function

    ''' <summary>
    ''' The iType value picks the layout. 4 returns the value unformatted, 7 gives three decimals
    ''' and anything else gives two, with digit grouping from the current culture. For the string
    ''' overload, a value CDbl cannot parse throws to the caller.
    ''' </summary>
    Function AfficheNum(ByVal iType As Integer, ByVal varChamp As String) As String
        Select Case iType
            Case 4
                Return varChamp
            Case 7
                Return String.Format("{0:N3}", CDbl(varChamp))
            Case Else
                Return String.Format("{0:N2}", CDbl(varChamp))
        End Select
    End Function

    Function AfficheNum(ByVal iType As Integer, ByVal varChamp As Single) As String
        Select Case iType
            Case 4
                Return varChamp
            Case 7
                Return String.Format("{0:N3}", varChamp)
            Case Else
                Return String.Format("{0:N2}", varChamp)
        End Select
    End Function

    Function AfficheNum(ByVal iType As Integer, ByVal varChamp As Double) As String
        Select Case iType
            Case 4
                Return varChamp
            Case 7
                Return String.Format("{0:N3}", varChamp)
            Case Else
                Return String.Format("{0:N2}", varChamp)
        End Select
    End Function

    ''' <summary>
    ''' The null case does not follow the non-null overloads. 4 gives "0", 6 gives an empty string,
    ''' 5 gives zero with two decimals, and any other type, 7 included, gives zero with three
    ''' decimals.
    ''' </summary>
    Function AfficheNum(ByVal iType As Integer, ByVal varChamp As DBNull) As String
        'bug à la récupération des valeurs NULL
        If iType = 4 Then
            Return "0"
        ElseIf iType = 6 Then
            Return ""
        ElseIf iType = 5 Then
            Return String.Format("{0:N2}", 0)
        Else
            Return String.Format("{0:N3}", 0)
        End If

    End Function

    Public Sub MessageErreur(ByVal strNumber As String, ByVal strDescription As String)
        Dim Message As New FrmMessage
        'Cette fonction affiche un message d'erreur

        On Error Resume Next
        ' On Error Resume Next above means a failure while filling or showing the form is ignored
        ' instead of raising a second error from inside the error display.
        Message.Text = "Erreur"
        Message.lblTexte.Text = strNumber & " : " & strDescription
        ' Resets the cursor so a wait cursor set by the failing operation does not stay visible
        ' over the modal message.
        Cursor.Current = Cursors.Default
        Message.ShowDialog()
        Message.Dispose()

    End Sub

    Public Sub EcranMessage(ByVal strMess As String)
        Dim Message As New FrmMessage
        On Error Resume Next
        Message.Text = "Message"
        Message.lblTexte.Text = strMess
        Cursor.Current = Cursors.Default
        Message.ShowDialog()
        Message.Dispose()
    End Sub

    Public Sub EcranDialogue(ByVal strTitre As String, ByVal strTexte As String)
        ' Uses the form's default instance and never disposes it, so the next call shows the same
        ' form again with its texts overwritten.
        FrmDialogue.Text = strTitre

        FrmDialogue.lblTexte.Text = strTexte
        FrmDialogue.ShowDialog()
    End Sub

    ''' <summary>
    ''' Builds a SQL string literal. Embedded single quotes are doubled and an empty value becomes
    ''' the keyword null. Example: O'Brien gives 'O''Brien'.
    ''' </summary>
    Public Function FcStr(ByVal VarChamp As String) As String
        Try
            If VarChamp = "" Then
                FcStr = "null"
            Else
                FcStr = "'" & VarChamp.Replace("'", "''") & "'"
            End If
        Catch
            FcStr = "null"
        End Try
    End Function

    Function FcStr(ByVal VarChamp As DBNull) As String
        Return "null"
    End Function

    ''' <summary>
    ''' Validates and parses the text with the current culture's date rules, then hands off to the
    ''' Date overload. Text that is not a date gives null.
    ''' </summary>
    Public Function FcDate(ByVal iType As Int32, ByVal varStrChamp As String) As String
        Try
            If IsDate(varStrChamp) = False Then
                FcDate = "null"
            Else
                Dim varChamp As System.DateTime
                varChamp = CDate(varStrChamp)
                FcDate = FcDate(iType, varChamp)
            End If
        Catch
            FcDate = "null"
        End Try
    End Function

    ''' <summary>
    ''' Builds a literal in #month/day/year# form, which does not depend on the user's culture.
    ''' Example: month 3, day 5 gives #3/5/ followed by the year and #. Type 2 appends h:m:s without
    ''' zero padding, and any other type gives null.
    ''' </summary>
    Public Function FcDate(ByVal iType As Int32, ByVal VarChamp As Date) As String
        '1 -> ne renvoie que le jour
        '2 -> renvoie le jour et l'heure
        Try
            Select Case iType
                Case 1
                    FcDate = "#" & VarChamp.Month & "/" & VarChamp.Day & "/" & VarChamp.Year & "#"
                Case 2
                    FcDate = "#" & VarChamp.Month & "/" & VarChamp.Day & "/" & VarChamp.Year & " " & VarChamp.Hour & ":" & VarChamp.Minute & ":" & VarChamp.Second & "#"
                Case Else
                    FcDate = "null"
            End Select
        Catch
            FcDate = "null"
        End Try
    End Function

    Function FcDate(ByVal iType As Int32, ByVal VarChamp As DBNull) As String
        Return "null"
    End Function

    ''' <summary>
    ''' Returns a number formatted for SQL with a dot as the decimal mark. When the current culture
    ''' does not accept the text, the routine swaps the separator and tries again.
    ''' </summary>
    Public Function FcNum(ByVal VarChamp As String) As String

        Try
            If Not IsNumeric(VarChamp) Then
                'Cas ou il y a une virgule ou un . 
                Dim i As Int16 = InStr(1, VarChamp, ",", CompareMethod.Binary)
                If i <> 0 Then
                    VarChamp = Replace(VarChamp, ",", ".", 1, -1)
                Else
                    i = InStr(1, VarChamp, ".", CompareMethod.Binary)
                    If i <> 0 Then
                        VarChamp = Replace(VarChamp, ".", ",", 1, -1)
                    Else
                        ' Text with neither separator is replaced by a word CDbl cannot convert.
                        ' The resulting exception lands in the Catch, which returns null.
                        VarChamp = "null"
                    End If
                End If
            End If
            FcNum = CDbl(VarChamp).ToString()
            FcNum = FcNum.Replace(",", ".")
            FcNum = FcNum.Replace("'", "''")
        Catch
            FcNum = "null"
        End Try
    End Function

    Public Function FcNum(ByVal VarChamp As Double) As String

        Try
            ' Double.ToString uses the current culture without digit grouping, so replacing the
            ' comma is enough to get a dot-decimal SQL number. Example: 2.25 under a comma culture
            ' gives "2,25" and then "2.25".
            FcNum = VarChamp.ToString()
            FcNum = FcNum.Replace(",", ".")
            FcNum = FcNum.Replace("'", "''")
        Catch
            FcNum = "0"
        End Try
    End Function

    Function FcNum(ByVal VarChamp As DBNull) As String
        Return "null"
    End Function

    ''' <summary>
    ''' Meant to be called from a TextBox change handler. It keeps the text to digits with
    ''' separators at positions 3 and 6 and adds the separators itself. Any character typed at
    ''' positions 3 or 6 is let through.
    ''' </summary>
    Public Sub ChangeChampDate(ByRef ChampTxtDate As TextBox)
        'sur le change du textbox : controle saisie date
        If (Not (IsNumeric(Right(ChampTxtDate.Text, 1)))) And (Not (Len(ChampTxtDate.Text) = 3)) And (Not (Len(ChampTxtDate.Text) = 6)) Then
            If Right(ChampTxtDate.Text, 1) = vgStrSepDate Then
                If Len(ChampTxtDate.Text) = 2 Then ChampTxtDate.Text = "0" & ChampTxtDate.Text
                If Len(ChampTxtDate.Text) = 5 Then ChampTxtDate.Text = Left(ChampTxtDate.Text, Len(ChampTxtDate.Text) - 2) & "0" & Right(ChampTxtDate.Text, 2)
            End If
            ' Drops the last character. For any other non-digit this simply rejects the keystroke.
            If Len(ChampTxtDate.Text) > 0 Then ChampTxtDate.Text = Left(ChampTxtDate.Text, Len(ChampTxtDate.Text) - 1)
            ChampTxtDate.SelectionStart = Len(ChampTxtDate.Text)
        End If
        'sur le change du textbox : ajout separateur de date
        If (Len(ChampTxtDate.Text) = 2 And ChampTxtDate.SelectionStart = 2) Or (Len(ChampTxtDate.Text) = 5 And ChampTxtDate.SelectionStart = 5) Then
            ChampTxtDate.Text = ChampTxtDate.Text & vgStrSepDate
            ChampTxtDate.SelectionStart = Len(ChampTxtDate.Text)
        End If

    End Sub

    Public Sub DoubleClicChampDate(ByRef ChampTxtDate As TextBox)
        ' Puts today's date in the box first, so the picker always opens on a valid date.
        If Not (IsDate(ChampTxtDate.Text)) Then ChampTxtDate.Text = AfficheDate(0, Today)
        Obj_Dates.Caption = "Choix d'une date"
        ' The field is updated only when LireDate returns True. Date1 then holds the picked date,
        ' written back with display format 0.
        If Obj_Dates.LireDate(1, ChampTxtDate.Text) Then ChampTxtDate.Text = AfficheDate(0, Obj_Dates.Date1)
    End Sub

    Public Sub DoubleClicPlageDate(ByRef ChampTxtDateDeb As TextBox, ByRef ChampTxtDateFin As TextBox)
        If Not (IsDate(ChampTxtDateDeb.Text)) Then ChampTxtDateDeb.Text = AfficheDate(0, Today)
        If Not (IsDate(ChampTxtDateFin.Text)) Then ChampTxtDateFin.Text = AfficheDate(0, Today)
        Obj_Dates.Caption = "Choix d'une plage de dates"
        ' Both fields are pre-filled with valid dates above. They are passed as values, and the
        ' boxes are updated from Date1 and Date2 only if the user confirms.
        If Obj_Dates.LirePlage((ChampTxtDateDeb.Text), (ChampTxtDateFin.Text)) Then
            ChampTxtDateDeb.Text = AfficheDate(0, Obj_Dates.Date1)
            ChampTxtDateFin.Text = AfficheDate(0, Obj_Dates.Date2)
        End If
    End Sub

    Public Sub QuitteChampDate(ByRef ChampTxtDate As TextBox)
        'sur la sortie du textbox : controle valeur date
        If IsDate(ChampTxtDate.Text) Then
            ChampTxtDate.Text = AfficheDate(0, CDate(ChampTxtDate.Text))
        Else
            ChampTxtDate.Text = AfficheDate(0, Today)
        End If
    End Sub

    ''' <summary>
    ''' The three arrays are parallel and are read at indexes 0 to NbVal - 1. TabRangBouton gives
    ''' the item index in the strip, and the other two give the number appended to "ico" and "str"
    ''' for resource lookup. On Error Resume Next skips a missing resource or a non-button item and
    ''' moves on.
    ''' </summary>
    Public Sub InitToolStrip(ByRef Tlb_Ref As ToolStrip, NbVal As Int16, TabRangBouton() As Int16, TabIcones() As Int16, TabInfoBulle() As Int16)
        Dim i As Int16
        Dim Icone As Icon
        Dim BoutonToolStrip As ToolStripButton

        On Error Resume Next

        With Tlb_Ref
            .AutoSize = True
            .GripStyle = ToolStripGripStyle.Hidden
            .ImageScalingSize = New System.Drawing.Size(32, 32)
            .ShowItemToolTips = True
            .Cursor = Cursors.Hand
            For i = 0 To NbVal - 1
                BoutonToolStrip = .Items(TabRangBouton(i))
                BoutonToolStrip.AutoSize = True
                BoutonToolStrip.DisplayStyle = ToolStripItemDisplayStyle.Image
                BoutonToolStrip.ImageScaling = ToolStripItemImageScaling.SizeToFit
                Icone = My.Resources.Resources.ResourceManager.GetObject("ico" & TabIcones(i))
                BoutonToolStrip.Image = Icone.ToBitmap
                BoutonToolStrip.AutoToolTip = False
                BoutonToolStrip.ToolTipText = My.Resources.Resources.ResourceManager.GetString("str" & TabInfoBulle(i))
            Next i
        End With
    End Sub

    ''' <summary>
    ''' Fills the grid from the first table of the DataSet, one tab-separated row per data row.
    ''' TabChamps gives the source column for each grid column and TabTypes gives its format letter:
    ''' T text, N two decimals, V three decimals, S raw, D date, anything else date and time.
    ''' </summary>
    Public Sub RemplirC1FG_DS(ByRef vC1FG As C1.Win.C1FlexGrid.C1FlexGrid, ByRef vDataset As DataSet, iStartRow As Int16, iStartCol As Int16, ByVal iNbCols As Int16, ByVal TabChamps() As Int16, ByVal TabTypes() As Char, vAutosizeColonnes As Boolean)
        Dim i As Int16, o As Int16, l As Integer
        Dim vCh As String

        vC1FG.Redraw = False

        ' Cutting the row count to iStartRow keeps only the fixed header rows, so each call
        ' replaces the previous content rather than adding to it.
        vC1FG.Rows.Count = iStartRow

        Try
            For l = 0 To vDataset.Tables(0).Rows.Count - 1
                'iStartCol= premiere colonne a remplir (0 si FG non masqué, 1 si FG masqué)
                If iStartCol = 1 Then
                    ' A leading tab leaves grid column 0 empty, so the data starts in column 1.
                    ' The first field is always written raw, whatever TabTypes(0) says.
                    vCh = "" & vbTab & vDataset.Tables(0).Rows(l)(TabChamps(0))

                Else
                    vCh = "" & vDataset.Tables(0).Rows(l)(TabChamps(0))
                End If
                For i = 1 To iNbCols - 1
                    If TabTypes(i) = "T" Then
                        If IsDBNull(vDataset.Tables(0).Rows(l)(TabChamps(i))) Then
                            o = 0
                        Else
                            ' Multi-line text is cut at the first carriage return so each grid
                            ' cell shows one line. Example: "Line A" followed by a CR and "Line B"
                            ' shows only "Line A".
                            o = InStr(1, CStr(vDataset.Tables(0).Rows(l)(TabChamps(i))), vbCr, CompareMethod.Binary)
                        End If
                        If o <> 0 Then
                            vCh = vCh & vbTab & Left(CStr(vDataset.Tables(0).Rows(l)(TabChamps(i))), o - 1)
                        Else
                            vCh = vCh & vbTab & vDataset.Tables(0).Rows(l)(TabChamps(i))
                        End If
                    Else
                        If TabTypes(i) = "N" Then
                            ' The field arrives as Object, so the AfficheNum overload is picked at
                            ' run time from its actual type. A null field reaches the DBNull
                            ' overload, which gives zero with two decimals for type 5.
                            vCh = vCh & vbTab & AfficheNum(5, vDataset.Tables(0).Rows(l)(TabChamps(i)))
                        Else
                            If TabTypes(i) = "V" Then
                                vCh = vCh & vbTab & AfficheNum(7, vDataset.Tables(0).Rows(l)(TabChamps(i)))
                            Else
                                If TabTypes(i) = "S" Then
                                    vCh = vCh & vbTab & AfficheNum(4, vDataset.Tables(0).Rows(l)(TabChamps(i)))
                                Else
                                    If TabTypes(i) = "D" Then
                                        vCh = vCh & vbTab & AfficheDate(0, vDataset.Tables(0).Rows(l)(TabChamps(i)))
                                    Else
                                        vCh = vCh & vbTab & AfficheDate(1, vDataset.Tables(0).Rows(l)(TabChamps(i)))
                                    End If
                                End If
                            End If
                        End If
                    End If
                Next i
                vC1FG.AddItem(vCh)
            Next l
            ' Grid column i takes its alignment from TabTypes(i - iStartCol). Example: with
            ' iStartCol 1 and three columns, grid columns 1 to 3 use letters 0 to 2.
            For i = iStartCol To iNbCols - 1 + iStartCol
                Select Case TabTypes(i - iStartCol)
                    Case "T"
                        vC1FG.Cols(i).TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.LeftCenter
                    Case "N", "S", "V"
                        vC1FG.Cols(i).TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.RightCenter
                    Case "D"
                        vC1FG.Cols(i).TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
                    Case "H"
                        vC1FG.Cols(i).TextAlign = C1.Win.C1FlexGrid.TextAlignEnum.CenterCenter
                End Select
            Next i
            If vAutosizeColonnes Then vC1FG.AutoSizeCols()
        Catch
        End Try

        vC1FG.Redraw = True
    End Sub

    ''' <summary>
    ''' Resets and styles the combo, adds the optional special entries, then loads the result of the
    ''' query built from the table, column list, where clause and sort order. Each record becomes
    ''' one tab-separated item.
    ''' </summary>
    Public Sub RemplirC1Combo(ByRef C1vCombo As C1.Win.C1List.C1Combo, ByVal strTitre As String, ByVal vNomTable As String, ByVal NbChamp As Int16, ByVal strTitreCols As String, ByVal strListeChamps As String, ByVal ClauseWhere As String, ByVal strOrderBy As String, Optional ByVal Rien As Boolean = False, Optional ByVal Tout As Boolean = False, Optional ByVal Nouveau As Boolean = False, Optional ByVal Chercher As Boolean = False)
        Dim RsMetier As DataSet
        Dim vCh As String
        Dim i As Integer
        Dim j As Int16
        With C1vCombo
            .ComboStyle = C1.Win.C1List.ComboStyleEnum.DropdownCombo
            .DataMode = C1.Win.C1List.DataModeEnum.AddItem
            .ClearItems()
            .AddItemCols = NbChamp
            .AddItemSeparator = vbTab
            .ColumnHeaders = True
            .Caption = strTitre
            .Text = strTitre
            .AddItemTitles(strTitreCols)
            .RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
            .ScrollTrack = False
            .HeadingStyle.BackColor = Color.Peru
            .HeadingStyle.BackColor2 = Color.SeaShell
            .HeadingStyle.GradientMode = C1.Win.C1List.GradientModeEnum.Vertical
            .Style.BackColor = Color.White
            .Style.GradientMode = C1.Win.C1List.GradientModeEnum.None
            .LimitToList = True
            .BackColor = Color.White
            .SelectedStyle.BackColor = Color.MediumSeaGreen
            .Styles("HighlightRow").BackColor = Color.ForestGreen
            .ExtendRightColumn = True
            .DropdownPosition = C1.Win.C1List.DropdownPositionEnum.BestFit
            .AutoCompletion = True
            .MatchEntry = C1.Win.C1List.MatchEntryEnum.Extended
            .MaxDropDownItems = 10
        End With
        ' The special entries are added before the query rows, so they always sit at the top of
        ' the list in this order.
        If Rien Then
            C1vCombo.AddItem("Aucun")
        End If
        If Tout Then
            C1vCombo.AddItem("Toutes les valeurs")
        End If
        If Nouveau Then
            C1vCombo.AddItem("Nouveau")
        End If
        If Chercher Then
            C1vCombo.AddItem("Chercher")
        End If
        'Remplissage du combo
        OuvrirDataSet("select " & strListeChamps & " from " & vNomTable & " " & ClauseWhere & " order by " & strOrderBy, RsMetier)
        For i = 0 To RsMetier.Tables(0).Rows.Count - 1
            ' The first column is assigned without AfficheStr, so it is expected to be non-null.
            ' The later columns go through AfficheStr, which turns null into an empty string.
            vCh = RsMetier.Tables(0).Rows(i).Item(0)
            For j = 1 To RsMetier.Tables(0).Columns.Count - 1
                vCh = vCh & vbTab & AfficheStr(RsMetier.Tables(0).Rows(i).Item(j))
            Next j
            C1vCombo.AddItem(vCh)
        Next i
        RsMetier.Dispose()
        If NbChamp > 1 Then
            ' Example: with 3 columns and a combo 120 pixels wide, the drop-down is 240 wide and
            ' each column gets 80.
            C1vCombo.DropDownWidth = C1vCombo.Width * 2
            C1vCombo.ColumnWidth = C1vCombo.DropDownWidth / NbChamp
        End If

    End Sub

    ''' <summary>
    ''' Modes 2 and 3 set the same behaviour, whole-row selection and no editing, and differ only in
    ''' visual style. Any other mode leaves the grid's own settings and applies only the two lines
    ''' after the Select.
    ''' </summary>
    Public Sub Init_C1FG(ByRef vC1FG As C1.Win.C1FlexGrid.C1FlexGrid, ByRef vMode As Int16)
        'Mode = 1 => Mode consultation
        'Mode = 2 => Mode sélection d'une seule ligne
        'Mode = 3 => Mode sélection de plusieurs lignes

        Select Case vMode
            Case 1
                vC1FG.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Cell
                vC1FG.AllowEditing = False
                vC1FG.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
                vC1FG.ShowSortPosition = C1.Win.C1FlexGrid.ShowSortPositionEnum.None
                vC1FG.ShowThemedHeaders = C1.Win.C1FlexGrid.ShowThemedHeadersEnum.Columns
                vC1FG.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
            Case 2
                vC1FG.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
                vC1FG.AllowEditing = False
                vC1FG.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
                vC1FG.ShowSortPosition = C1.Win.C1FlexGrid.ShowSortPositionEnum.None
                vC1FG.ShowThemedHeaders = C1.Win.C1FlexGrid.ShowThemedHeadersEnum.Columns
                vC1FG.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Silver
            Case 3
                vC1FG.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
                vC1FG.AllowEditing = False
                vC1FG.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
                vC1FG.ShowSortPosition = C1.Win.C1FlexGrid.ShowSortPositionEnum.None
                vC1FG.ShowThemedHeaders = C1.Win.C1FlexGrid.ShowThemedHeadersEnum.Columns
                vC1FG.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Silver
        End Select
        vC1FG.Styles.EmptyArea.BackColor = Color.Transparent
        vC1FG.ExtendLastCol = True
    End Sub

    ''' <summary>
    ''' Looks up the record whose matricule equals the given id and returns its first two columns
    ''' joined by a space. An empty string means no match, and a null part contributes an empty
    ''' string.
    ''' </summary>
    Public Function RechercheNomPrenomPersonnel(IdPersonnel As String) As String
        Dim Rs As DataSet
        OuvrirDataSet("select nom,prenom,per_matricule from personnel where matricule=" & FcStr(IdPersonnel), Rs)
        If Rs.Tables(0).Rows.Count = 0 Then
            RechercheNomPrenomPersonnel = ""
        Else
            RechercheNomPrenomPersonnel = AfficheStr(Rs.Tables(0).Rows(0).Item(0)) & " " & AfficheStr(Rs.Tables(0).Rows(0).Item(1))
        End If
        Rs.Dispose()
    End Function

    ''' <summary>
    ''' Always replaces the caller's reference with a new DataSet. The caller owns it and disposes
    ''' it, as the functions above do.
    ''' </summary>
    Public Sub OuvrirDataSet(strRequete As String, ByRef ODataSet As DataSet)

        ODataSet = New DataSet

        Dim ObjDA As New OleDb.OleDbDataAdapter(strRequete, vgCnnKaizen)

        ' OLE DB commands run on a connection that has a pending transaction must carry that
        ' transaction. Without this line, reads made during a transaction would fail.
        If IsNothing(vgTransaction) = False Then
            ObjDA.SelectCommand.Transaction = vgTransaction
        End If
        ObjDA.Fill(ODataSet)
        ObjDA.Dispose()
    End Sub

    Public Sub ExecuteSQL(ordreSQL As String)
        Dim CmdSQL As New OleDb.OleDbCommand(ordreSQL)


        CmdSQL.Connection = vgCnnKaizen
        If IsNothing(vgTransaction) = False Then
            CmdSQL.Transaction = vgTransaction
        End If
        ' The command is disposed whether or not execution succeeds. Any database error still goes
        ' back to the caller, since nothing here catches it.
        Try
            CmdSQL.ExecuteNonQuery()
        Finally
            CmdSQL.Dispose()
        End Try
        CmdSQL = Nothing
    End Sub


End Module
