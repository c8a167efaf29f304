' Edits one suggestion record in a dialog. On load it either proposes a new identifier and today's
' date (vgTypeAction = 0), or reads the existing row for vgIdSuggest joined to personnel.
' strEmetteur and strChef are filled only by Load or by leaving the emitter combo, where the chef
' is the emitter's per_matricule in personnel. Saving refuses an empty strEmetteur. CmdVa0 inserts
' or updates from the text boxes, writes the final identifier back into vgIdSuggest and sets
' RetourValide to True, while CmdVa1 closes with RetourValide False.
Option Strict Off
Option Explicit On

Friend Class FrmEnteteSuggest
    Inherits System.Windows.Forms.Form
    '++++++++++++++++++++++++++++++++++++++++++++++++++++
    '| Description : Création/modif de suggestion
    '| Tables : suggestions
    '++++++++++++++++++++++++++++++++++++++++++++++++++++
    Dim strEmetteur, strChef As String

    Private Sub FrmEnteteSuggest_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        CmdVa0.Image = My.Resources.ico2.ToBitmap()
        CmdVa0.Cursor = Cursors.Hand
        CmdVa1.Image = My.Resources.ico3.ToBitmap()
        CmdVa1.Cursor = Cursors.Hand
        If vgTypeAction = 0 Then
            Me.Text = "Création d'une suggestion"
            TxtSuggest0.Text = ComposeNumSuggest
            TxtSuggest1.Text = AfficheDate(0, Today)
            ' Without vgBoolDroitParam the list holds only active staff (situapers=1) whose
            ' per_matricule is the current user; with it, every active person is listed.
            If Not vgBoolDroitParam Then
                ' pour le responsable avant tout
                RemplirC1Combo(C1Cbo_Em, "Emetteur", "personnel", 3, "Matricule;Nom;Prénom", "matricule,nom,prenom", "where situapers=1 and per_matricule=" & FcStr(vgIdPersUtil), "nom", True, False, True, False)
            Else ' lui ou son équipe 
                RemplirC1Combo(C1Cbo_Em, "Emetteur", "personnel", 3, "Matricule;Nom;Prénom", "matricule,nom,prenom", "where situapers=1", "nom", True, False, True, False)
            End If
            strEmetteur = ""
            strChef = ""
        Else
            Me.Text = "Modification de la suggestion : " & vgIdSuggest
            ' remplissage combos
            If Not vgBoolDroitParam Then
                ' le responsable pas les collab
                RemplirC1Combo(C1Cbo_Em, "Emetteur", "personnel", 3, "Matricule;Nom;Prénom", "matricule,nom,prenom", "where per_matricule=" & FcStr(vgIdPersUtil), "nom", True, False, True, False)
            Else ' lui ou ses collaborateurs
                RemplirC1Combo(C1Cbo_Em, "Emetteur", "personnel", 3, "Matricule;Nom;Prénom", "matricule,nom,prenom", "", "nom", True, False, True, False)
            End If
            TxtSuggest0.Text = vgIdSuggest
            Dim rsNQP As DataSet
            ' Column positions read below are 0 matricule, 1 per_matricule, 2 nom, 3 prenom, 4
            ' dcr_suggest, 5 titresuggest, 6 description, 7 proposition; row 0 is read directly,
            ' so vgIdSuggest must exist.
            OuvrirDataSet("select suggestions.matricule,suggestions.per_matricule,nom,prenom,dcr_suggest,titresuggest,description,proposition" _
                        & " from suggestions,personnel" _
                        & " where suggestions.matricule=personnel.matricule and idsuggest = " & FcStr(vgIdSuggest), rsNQP)
            TxtSuggest1.Text = AfficheDate(0, rsNQP.Tables(0).Rows(0).Item(4))
            TxtSuggest3.Text = AfficheStr(rsNQP.Tables(0).Rows(0).Item(5))
            TxtSuggest4.Text = AfficheStr(rsNQP.Tables(0).Rows(0).Item(6))
            TxtSuggest5.Text = AfficheStr(rsNQP.Tables(0).Rows(0).Item(7))
            C1Cbo_Em.Text = rsNQP.Tables(0).Rows(0).Item(0)
            strEmetteur = rsNQP.Tables(0).Rows(0).Item(0)
            TxtSuggest6.Text = AfficheStr(rsNQP.Tables(0).Rows(0).Item(2)) & " " & AfficheStr(rsNQP.Tables(0).Rows(0).Item(3))
            ' A null per_matricule leaves strChef empty and TxtSuggest2 untouched.
            If IsDBNull(rsNQP.Tables(0).Rows(0).Item(1)) Then
                strChef = ""
            Else
                strChef = rsNQP.Tables(0).Rows(0).Item(1)
                TxtSuggest2.Text = strChef & " : " & RechercheNomPrenomPersonnel(strChef)
            End If
            rsNQP.Dispose()
        End If 'CréaModif 
    End Sub

    ''' <summary>
    ''' Derives the next identifier from existing ones: it takes the trailing digits of an
    ''' identifier, adds one, keeps the zero padding and the prefix, then checks that the result is
    ''' unused.
    ''' </summary>
    Private Function ComposeNumSuggest() As String
        Dim i As Integer
        Dim j, lgNum As Short
        Dim Num As String
        Dim rsB, rsC As DataSet
        ComposeNumSuggest = ""
        Dim boolOk As Boolean
        Try
            boolOk = False
            i = 0
            OuvrirDataSet("select idsuggest,dcr_suggest from suggestions order by dcr_suggest desc,idsuggest desc", rsB)
            ' Rows are tried newest first by creation date, and the loop stops at the first
            ' candidate not already present in suggestions.
            While i <> rsB.Tables(0).Rows.Count And Not boolOk
                Dim boolNumSuggest As Boolean = True
                lgNum = Len(rsB.Tables(0).Rows(i).Item(0))
                j = 1
                ' Scans from the right while characters are digits; j ends one past the digit
                ' count, hence the decrement after the loop.
                While j <= lgNum And boolNumSuggest
                    If Mid(rsB.Tables(0).Rows(i).Item(0), lgNum - j + 1, 1) >= "0" And Mid(rsB.Tables(0).Rows(i).Item(0), lgNum - j + 1, 1) <= "9" Then
                        j = j + 1
                    Else
                        boolNumSuggest = False
                    End If
                End While
                j = j - 1
                ' Identifiers with no trailing digits produce no candidate and are skipped.
                If j > 0 Then
                    'On récupère la fin numéro
                    Num = LTrim$(Str$(CInt(Microsoft.VisualBasic.Right(rsB.Tables(0).Rows(i).Item(0), j)) + 1))
                    'On rajoute le début du num
                    While Len(Num) < j
                        Num = "0" & Num
                    End While
                    ' Right(Num, j + 1) keeps an overflowed number whole: for "SG99", Num becomes
                    ' "100" and the result is "SG100".
                    ComposeNumSuggest = Microsoft.VisualBasic.Left(rsB.Tables(0).Rows(i).Item(0), Len(rsB.Tables(0).Rows(i).Item(0)) - j) & LTrim(Microsoft.VisualBasic.Right(Num, j + 1))
                    'test unicité
                    OuvrirDataSet("select idsuggest from suggestions where idsuggest = " & FcStr(ComposeNumSuggest), rsC)
                    If rsC.Tables(0).Rows.Count = 0 Then boolOk = True
                    rsC.Dispose()
                End If
                i = i + 1
            End While
            ' If every candidate is already taken, or no identifier ends in digits, an empty
            ' identifier is returned.
            If Not boolOk Then ComposeNumSuggest = ""
        Catch
            TxtSuggest0.Text = "null"
        End Try
        rsB.Dispose()
    End Function

    Private Sub CmdVa0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVa0.Click
        Try
            'contrôles fonctionnels
            If Not IsDate(TxtSuggest1.Text) Then
                EcranMessage("Date de création incorrecte !")
                Exit Sub
            End If
            If strEmetteur = "" Then
                EcranMessage("Il faut un émetteur !")
                Exit Sub
            End If
            If vgTypeAction = 0 Then
                'création
                ExecuteSQL("insert into suggestions values(" & FcStr(TxtSuggest0.Text) & "," & FcStr(strEmetteur) & "," & FcStr(strChef) & "," & FcDate(1, TxtSuggest1.Text) & "," & FcStr(TxtSuggest3.Text) & "," & FcStr(TxtSuggest4.Text) & "," & FcStr(TxtSuggest5.Text) & ",2,0)")

            Else
                'modification
                ExecuteSQL("update suggestions set" _
                            & " idsuggest=" & FcStr(TxtSuggest0.Text) _
                            & ",matricule=" & FcStr(strEmetteur) _
                            & ",per_matricule=" & FcStr(strChef) _
                            & ",dcr_suggest=" & FcDate(1, TxtSuggest1.Text) _
                            & ",titresuggest=" & FcStr(TxtSuggest3.Text) _
                            & ",description=" & FcStr(TxtSuggest4.Text) _
                            & ",proposition=" & FcStr(TxtSuggest5.Text) _
                            & " where idsuggest=" & FcStr(vgIdSuggest))
            End If
            vgIdSuggest = TxtSuggest0.Text    'au retour dans la table des suggestions on repositionne sur le document créé
            ' True marks a completed save, the opposite of what CmdVa1 sets.
            RetourValide = True
            Me.Close()
        Catch
            ' Any failure in the checks or the SQL keeps the dialog open and shows the error text.
            EcranMessage("Saisie incorrecte : " & Err.Description)
        End Try

    End Sub

    ''' <summary>
    ''' The three date handlers pass the box to the shared date helpers for typing, double-click and
    ''' leaving the field.
    ''' </summary>
    Private Sub TxtSuggest1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtSuggest1.TextChanged
        ChangeChampDate(eventSender)
    End Sub
    Private Sub TxtSuggest1_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtSuggest1.DoubleClick
        DoubleClicChampDate(eventSender)
    End Sub
    Private Sub TxtSuggest1_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtSuggest1.Leave
        QuitteChampDate(eventSender)
    End Sub

    ''' <summary>
    ''' After the dropdown closes, focus moves on to the title box.
    ''' </summary>
    Private Sub C1Cbo_Em_Close(sender As Object, e As EventArgs) Handles C1Cbo_Em.Close
        TxtSuggest3.Select()
    End Sub

    ''' <summary>
    ''' Indexes above 1 are treated as a person. Index 1 opens FrmIntervenants and then reloads the
    ''' list. For index 1 and below, the emitter and the chef are cleared.
    ''' </summary>
    Private Sub C1Cbo_Em_LostFocus(sender As Object, e As EventArgs) Handles C1Cbo_Em.LostFocus
        Dim rs As DataSet
        If C1Cbo_Em.SelectedIndex > 1 Then
            strEmetteur = C1Cbo_Em.Text
            TxtSuggest6.Text = RechercheNomPrenomPersonnel(strEmetteur)
            ' The chef is taken from the emitter's own per_matricule in personnel, and an empty
            ' string is kept when that value is null.
            OuvrirDataSet("select per_matricule from personnel where matricule= " & FcStr(strEmetteur), rs)
            If IsDBNull(rs.Tables(0).Rows(0).Item(0)) Then
                strChef = ""
                TxtSuggest2.Text = ""
            Else
                strChef = rs.Tables(0).Rows(0).Item(0)
                TxtSuggest2.Text = strChef & " : " & RechercheNomPrenomPersonnel(strChef)
            End If
            rs.Dispose()
        Else
            If C1Cbo_Em.SelectedIndex = 1 Then
                Dim NewForm As New FrmIntervenants
                NewForm.ShowDialog()
                If vgBoolDroitParam Then
                    ' vgTypeAction selects active staff only in creation and no filter in
                    ' modification, matching Load for users with vgBoolDroitParam.
                    RemplirC1Combo(C1Cbo_Em, "Emetteur", "personnel", 3, "Matricule;Nom;Prénom", "matricule,nom,prenom", IIf(vgTypeAction = 0, "where situapers=1", ""), "nom", True, False, True, False)
                Else
                    RemplirC1Combo(C1Cbo_Em, "Emetteur", "personnel", 3, "Matricule;Nom;Prénom", "matricule,nom,prenom", "where per_matricule=" & FcStr(vgIdPersUtil), "nom", True, False, True, False)
                End If
            End If
            strEmetteur = ""
            TxtSuggest6.Text = ""
            strChef = ""
            TxtSuggest2.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Closes without saving; RetourValide False tells the caller nothing was written.
    ''' </summary>
    Private Sub CmdVa1_Click(sender As Object, e As EventArgs) Handles CmdVa1.Click
        'sortie sans modif
        RetourValide = False
        Me.Close()
    End Sub
End Class
