Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Data.SqlClient

''' <summary>
''' Form for creating or editing a project header. vgTypeAction selects the mode: 0 creates a new
''' project, and any other value edits project vgIdProjet. CmdVa0 writes everything in one
''' transaction, and RetourValide tells the caller whether the save succeeded.
''' </summary>
Friend Class FrmEnteteProjet
    Inherits System.Windows.Forms.Form

    'Déclarations
    Public strInitiateur As String
    ''' <summary>
    ''' Fills every combo from its table through RemplirC1Combo, then sets the title and, in
    ''' creation mode, a proposed project number. It reads vgTypeAction, so that value must be set
    ''' before this is called.
    ''' </summary>
    Sub Prechargement()

		RemplirC1Combo(C1Cbo_Type, "Type de projet", "typeproj", 1,  "Id Type", "idtype",  "", "idtype")

		RemplirC1Combo(C1Cbo_Pilier, "Pilier", "piliers", 2,  "Identifiant;Libellé", "idpilier,libpilier",  "", "idpilier")

		RemplirC1Combo(C1Cbo_Pilote, "Pilote", "personnel", 3,  "Matricule;Nom;Prénom", "matricule,nom,prenom",  "where peutpiloter=1", "nom")

		RemplirC1Combo(C1Cbo_Service, "Service initiateur", "services", 2,  "Identifiant;Libellé", "idservice,libservice",  "", "idservice")

		RemplirC1Combo(C1Cbo_Source, "Source", "sources", 2,  "Identifiant;Libellé", "idsource,libsource",  "", "idsource")

		RemplirC1Combo(C1Cbo_Secteur, "Secteur", "secteur", 2,  "Identifiant;Libellé", "idsecteur,libsecteur",  "", "idsecteur")

		RemplirC1Combo(C1Cbo_Poste, "Poste / Machine", "postemachine", 2,  "Identifiant;Libellé", "idposte,libposte",  "", "idposte", False, False, True)

		RemplirC1Combo(C1Cbo_Perte, "Pertes", "pertes", 2,  "Identifiant;Libellé", "idperte,libperte",  "", "idperte")
		' Only creation mode loads the suggestion list and filters initiators on situapers=1. Edit
		' mode lists all personnel and leaves C1Cbo_Suggestion unfilled.
		If vgTypeAction = 0 Then
			RemplirC1Combo(C1Cbo_Em, "Initiateur", "personnel", 3, "Matricule;Nom;Prénom", "matricule,nom,prenom", "where situapers=1", "nom", True, , True)
			RemplirC1Combo(C1Cbo_Suggestion, "Suggestions", "suggestions", 3, "N°;Date;Titre", "idsuggest,dcr_suggest,titresuggest", "where points=2 and etat<>1", "idsuggest")
		Else
			RemplirC1Combo(C1Cbo_Em, "Initiateur", "personnel", 3, "Matricule;Nom;Prénom", "matricule,nom,prenom", "", "nom", True, , True)
		End If
		If vgTypeAction = 0 Then
			Me.Text = "Création d'un projet"
			strInitiateur = ""
			' Receives an empty string when ComposeNumProjet finds no free number or fails.
			TxtProj0.Text = ComposeNumProjet()

		Else
			Me.Text = "Modification du projet : " & vgIdProjet

		End If
	End Sub
	''' <summary>
	''' Button images and grid captions only. Column 0 holds the rank and column 1 the identifier,
	''' which is the layout CmdVa0 and the selection dialogs rely on.
	''' </summary>
	Private Sub FrmEnteteProjet_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

		'Mise aux normes des boutons :
		CmdVa0.Image = My.Resources.ico2.ToBitmap
		CmdVa0.Cursor = System.Windows.Forms.Cursors.Hand
		CmdVa1.Image = My.Resources.ico3.ToBitmap
		CmdVa1.Cursor = System.Windows.Forms.Cursors.Hand

		'Grille des OUTILS
		C1FGOutils.Cols(0).Caption = "Rang"
		C1FGOutils.Cols(1).Caption = "Identifiant"
		C1FGOutils.Cols(2).Caption = "Libellé"

		Call Init_C1FG(C1FGOutils, 1)
		C1FGOutils.AutoSizeCols()

		'Grille des EQUIPES
		C1FGEquipes.Cols(0).Caption = "Rang"
		C1FGEquipes.Cols(1).Caption = "Matricule"
		C1FGEquipes.Cols(2).Caption = "Nom prénom"

		Call Init_C1FG(C1FGEquipes, 1)
		C1FGEquipes.AutoSizeCols()


	End Sub

	''' <summary>
	''' Proposes the next project id. It walks existing projects from the most recent (dc_proj, then
	''' idproj, descending), increments the trailing digit run of each id while keeping its width,
	''' and returns the first result not already in projets. It returns "" if no id yields a free
	''' number.
	''' </summary>
	Private Function ComposeNumProjet() As String

		ComposeNumProjet = ""
		Dim RstNumBS, RstVerifBS As DataSet
		Try

			'chercher le numéro du projet le + grand
			Dim NumBS As String
			Dim lgMaxi, j As Short
			Dim i As Integer
			Dim blOK, blSortie As Boolean
			blSortie = False

			Call OuvrirDataSet("select idproj,dc_proj from projets order by dc_proj desc,idproj desc", RstNumBS)

			i = 0
			' Stops at the first free candidate. Ids with no trailing digit are skipped.
			Do While i < RstNumBS.Tables(0).Rows.Count And Not blSortie
				blOK = True
				lgMaxi = Len(RstNumBS.Tables(0).Rows(i).Item(0))

				j = 1
				' Counts trailing digits from the right. For "KZ0099", positions 6 to 3 are digits
				' and "Z" stops the loop with j=5.
				Do While j <= lgMaxi And blOK = True
					If Mid(RstNumBS.Tables(0).Rows(i).Item(0), lgMaxi - j + 1, 1) >= "0" And Mid(RstNumBS.Tables(0).Rows(i).Item(0), lgMaxi - j + 1, 1) <= "9" Then
						j = j + 1
					Else
						blOK = False
					End If
				Loop
				' j ends one past the digit count, so "KZ0099" gives j=4.
				j = j - 1
				If j > 0 Then

					' Str puts a leading space before a positive number, which LTrim removes. For
					' "KZ0099", CInt("0099")+1 gives "100", and the padding below turns it into
					' "0100".
					NumBS = VB.LTrim(Str(CInt(VB.Right(RstNumBS.Tables(0).Rows(i).Item(0), j)) + 1))
					Do While Len(NumBS) < j
						NumBS = "0" & NumBS
					Loop

					' Right(NumBS, j+1) lets a carry widen the number. "KZ9999" gives "10000", so
					' the result is "KZ10000". "KZ0099" gives "KZ" & "0100".
					ComposeNumProjet = VB.Left(RstNumBS.Tables(0).Rows(i).Item(0), Len(RstNumBS.Tables(0).Rows(i).Item(0)) - j) & LTrim(VB.Right(NumBS, j + 1))

					'vérifier qu'elle n'existe pas déjà
					Call OuvrirDataSet("select idproj from projets where idproj=" & FcStr(ComposeNumProjet), RstVerifBS)
					If RstVerifBS.Tables(0).Rows.Count = 0 Then
						blSortie = True
					End If
					RstVerifBS.Dispose()

				End If
				i = i + 1
			Loop
			If Not blSortie Then ComposeNumProjet = ""
		Catch
			'rien : le 1er n° en sera un
		End Try
		RstNumBS.Dispose()

	End Function

	''' <summary>
	''' Checks the creation date and the initiator, maps the PDCA radio buttons to 1–4, then writes
	''' the project, the suggestion status, the tools and the team in one transaction. Any exception
	''' rolls back every write and shows a message.
	''' </summary>
	Private Sub CmdVa0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdVa0.Click
		If IsDate(TxtProj1.Text) = False Then
			Call EcranMessage("Date de création incorrecte !")
		ElseIf strInitiateur = "" Then
			Call EcranMessage("Il faut un initiateur !")
		Else

			Dim i_rdb As Short
			' RdbPDCA0 to RdbPDCA2 give 1 to 3. Anything else, RdbPDCA3 included, gives 4.
			If RdbPDCA0.Checked = True Then
				i_rdb = 1
			ElseIf RdbPDCA1.Checked = True Then
				i_rdb = 2
			ElseIf RdbPDCA2.Checked = True Then
				i_rdb = 3
			Else
				i_rdb = 4
			End If

			Try
				vgTransaction = vgCnnKaizen.BeginTransaction

				Dim strNomInitiateur, strPrenomInitiateur, strNomPilote, strPrenomPilote, strIdSug As String
				Dim RstPerson As DataSet
				' Names are looked up from the combo text, not from strInitiateur. Rows(0) throws
				' if the matricule is unknown, which sends control to the rollback.
				Call OuvrirDataSet("select nom,prenom from personnel where matricule=" & FcStr(C1Cbo_Em.Text), RstPerson)
				strNomInitiateur = FcStr(RstPerson.Tables(0).Rows(0).Item(0))
				strPrenomInitiateur = FcStr(RstPerson.Tables(0).Rows(0).Item(1))
				RstPerson.Dispose()
				Call OuvrirDataSet("select nom,prenom from personnel where matricule=" & FcStr(C1Cbo_Pilote.Text), RstPerson)
				strNomPilote = FcStr(RstPerson.Tables(0).Rows(0).Item(0))
				strPrenomPilote = FcStr(RstPerson.Tables(0).Rows(0).Item(1))
				RstPerson.Dispose()

				' The combo is visible only while Source starts with "SUGGESTION". Otherwise the
				' SQL literal null is stored.
				If C1Cbo_Suggestion.Visible = True Then
					strIdSug = FcStr(C1Cbo_Suggestion.Text)
				Else
					strIdSug = "null"
				End If

				If vgTypeAction = 0 Then 'création : on enregistre ...
					' Positional insert, so the value order must match the column order of
					' projets. The FcStr results for the names are concatenated as they are, and
					' the last two columns get null.
					ExecuteSQL("insert into projets values(" & FcStr(TxtProj0.Text) & "," & strIdSug & "," & FcStr(C1Cbo_Type.Text) & "," & FcStr(strInitiateur) & "," & FcStr(C1Cbo_Service.Text) & "," & FcStr(C1Cbo_Pilier.Text) & "," & FcStr(C1Cbo_Source.Text) & "," & FcStr(C1Cbo_Perte.Text) & "," & FcStr(C1Cbo_Secteur.Text) & "," & FcStr(C1Cbo_Poste.Text) & "," & FcStr(C1Cbo_Pilote.Text) & "," & FcStr(TxtProj2.Text) & "," & FcDate(1, TxtProj1.Text) & "," & i_rdb & "," & FcStr(TxtProj3.Text) & "," & FcDate(1, TxtDateDeb.Text) & "," & FcDate(1, TxtDateFerm.Text) & "," & FcNum(TxtCouts.Text) & "," & FcNum(TxtBenefices.Text) & "," & strNomInitiateur & "," & strPrenomInitiateur & "," & strNomPilote & "," & strPrenomPilote & ",null,null)")
					' In creation mode a linked suggestion gets etat=1 and 10 points when RdbPDCA3
					' is checked, otherwise 5 points.
					If strIdSug <> "null" Then
						If RdbPDCA3.Checked = True Then
							ExecuteSQL("update suggestions set points=10,etat=1 where idsuggest=" & strIdSug)
						Else
							ExecuteSQL("update suggestions set points=5,etat=1 where idsuggest=" & strIdSug)
						End If
					End If
				Else 'projets existant : on modifie
					' The project id itself may change. The where clause uses the previous id held
					' in vgIdProjet.
					ExecuteSQL("update projets set idproj=" & FcStr(TxtProj0.Text) & ",idsuggest=" & strIdSug & ",idtype=" & FcStr(C1Cbo_Type.Text) & ",mat_initiateur=" & FcStr(strInitiateur) & ",idservice=" & FcStr(C1Cbo_Service.Text) & ",idpilier=" & FcStr(C1Cbo_Pilier.Text) & ",idsource=" & FcStr(C1Cbo_Source.Text) & ",idperte=" & FcStr(C1Cbo_Perte.Text) & ",idsecteur=" & FcStr(C1Cbo_Secteur.Text) & ",idposte=" & FcStr(C1Cbo_Poste.Text) & ",mat_pilote=" & FcStr(C1Cbo_Pilote.Text) & ",titreproj=" & FcStr(TxtProj2.Text) & ",dc_proj=" & FcDate(1, TxtProj1.Text) & ",pdca=" & i_rdb & ",description=" & FcStr(TxtProj3.Text) & ",ddebut=" & FcDate(1, TxtDateDeb.Text) & ",dferm=" & FcDate(1, TxtDateFerm.Text) & ",couts=" & FcNum(TxtCouts.Text) & ",benefices=" & FcNum(TxtBenefices.Text) & ",nom_initiateur=" & strNomInitiateur & ",prenom_initiateur=" & strPrenomInitiateur & ",nom_pilote=" & strNomPilote & ",prenom_pilote=" & strPrenomPilote & " where idproj=" & FcStr(vgIdProjet))
					' In edit mode the suggestion is updated only when RdbPDCA3 is checked.
					If strIdSug <> "null" And RdbPDCA3.Checked = True Then
						ExecuteSQL("update suggestions set points=10,etat=1 where idsuggest=" & strIdSug)
					End If
				End If

				'supprimer les outils
				ExecuteSQL("delete from outilproj where idproj=" & FcStr(TxtProj0.Text))
				Dim j As Short
				For j = 1 To C1FGOutils.Rows.Count - 1
					' outilproj values are tool id, project id and rank.
					ExecuteSQL("insert into outilproj values(" & FcStr(C1FGOutils.[Item](j, 1)) & "," & FcStr(TxtProj0.Text) & "," & FcNum(C1FGOutils.[Item](j, 0)) & ")")
				Next

				'supprimer les équipes :
				ExecuteSQL("delete from equipproj where idproj=" & FcStr(TxtProj0.Text))
				For j = 1 To C1FGEquipes.Rows.Count - 1
					' equipproj values are project id, matricule and rank.
					ExecuteSQL("insert into equipproj values(" & FcStr(TxtProj0.Text) & "," & FcStr(C1FGEquipes.[Item](j, 1)) & "," & FcNum(C1FGEquipes.[Item](j, 0)) & ")")
				Next

				vgTransaction.Commit()
				' vgIdProjet is updated only after a successful commit, so the caller sees the
				' saved id.
				vgIdProjet = TxtProj0.Text
				RetourValide = True
				Me.Close()

			Catch
				' Reached by lookup failures as well as SQL errors, so nothing is partly saved.
				vgTransaction.Rollback()
				Call EcranMessage("Saisie incorrecte : vérifier les champs obligatoires")
			End Try
		End If

	End Sub

	''' <summary>
	''' The three date fields share these handlers, which pass the sender to the common date
	''' routines.
	''' </summary>
	Private Sub TxtDate_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtProj1.TextChanged, TxtDateDeb.TextChanged, TxtDateFerm.TextChanged
		Call ChangeChampDate(eventSender)
	End Sub

	Private Sub TxtDate_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtProj1.DoubleClick, TxtDateDeb.DoubleClick, TxtDateFerm.DoubleClick
		Call DoubleClicChampDate(eventSender)
	End Sub

	Private Sub TxtDate_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtProj1.Leave, TxtDateDeb.Leave, TxtDateFerm.Leave
		Call QuitteChampDate(eventSender)
	End Sub

	''' <summary>
	''' After the initiator drop-down closes, focus moves on to the service combo.
	''' </summary>
	Private Sub C1Cbo_Em_Close(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1Cbo_Em.Close
		C1Cbo_Service.Select()
	End Sub

	Private Sub C1Cbo_Em_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1Cbo_Em.LostFocus
		' An index above 1 is a real person. Index 1 opens FrmIntervenants and then reloads the
		' list, and any lower index just clears the initiator.
		If C1Cbo_Em.SelectedIndex > 1 Then
			strInitiateur = C1Cbo_Em.Text
			TxtInitiateur.Text = RechercheNomPrenomPersonnel(strInitiateur)
			' The service is filled from the initiator only if the user has not already chosen
			' one.
			If C1Cbo_Service.SelectedIndex < 0 Then
				Call ChoixServiceInitiateur()
			End If
		Else
			If C1Cbo_Em.SelectedIndex = 1 Then
				Dim NewFrm As New FrmIntervenants
				NewFrm.ShowDialog()
				If vgTypeAction = 0 Then
					' Reloads with the same filter as Prechargement so the list matches the
					' current mode.
					RemplirC1Combo(C1Cbo_Em, "Initiateur", "personnel", 3, "Matricule;Nom;Prénom", "matricule,nom,prenom", "where situapers=1", "nom", True, , True)
				Else
					RemplirC1Combo(C1Cbo_Em, "Initiateur", "personnel", 3, "Matricule;Nom;Prénom", "matricule,nom,prenom", "", "nom", True, , True)
				End If
			End If
			' The initiator is cleared even after adding people, so a person must then be picked
			' again.
			strInitiateur = ""
			TxtInitiateur.Text = ""
		End If

	End Sub
	''' <summary>
	''' Copies the initiator's idservice into the service combo when it is not null. Rows(0) assumes
	''' the matricule exists in personnel.
	''' </summary>
	Sub ChoixServiceInitiateur()
		Dim RstLocServ As DataSet
		Call OuvrirDataSet("select idservice from personnel where matricule=" & FcStr(C1Cbo_Em.Text), RstLocServ)
		If Not IsDBNull(RstLocServ.Tables(0).Rows(0).Item(0)) Then
			C1Cbo_Service.Text = RstLocServ.Tables(0).Rows(0).Item(0)
		End If
		RstLocServ.Dispose()
	End Sub

	Private Sub CmdVa1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdVa1.Click
		' Cancels without writing and reports failure to the caller.
		RetourValide = False
		Me.Close()
	End Sub

	''' <summary>
	''' Opens FrmChoixListe on tools (iTypeChoix 0), pre-filled with the current rows as
	''' tab-separated rank, id and label. If the dialog leaves RetourValide True, the grid is cut
	''' back to its header and rebuilt from the selection.
	''' </summary>
	Private Sub C1FGOutils_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1FGOutils.DoubleClick
		Dim j As Short
		Dim NewFrm As New FrmChoixListe
		NewFrm.iTypeChoix = 0

		'Chargement des données :
		NewFrm.Prechargement()

		'pré remplissage de l'autre grille :
		For j = 1 To C1FGOutils.Rows.Count - 1
			NewFrm.C1FGSelection.AddItem(C1FGOutils.[Item](j, 0) & vbTab & C1FGOutils.[Item](j, 1) & vbTab & C1FGOutils.[Item](j, 2))
		Next j

		NewFrm.ShowDialog()
		If RetourValide = True Then
			' Setting Rows.Count to 1 keeps only the header row before the refill.
			C1FGOutils.Rows.Count = 1

			For j = 1 To NewFrm.C1FGSelection.Rows.Count - 1
				C1FGOutils.AddItem(NewFrm.C1FGSelection.[Item](j, 0) & vbTab & NewFrm.C1FGSelection.[Item](j, 1) & vbTab & NewFrm.C1FGSelection.[Item](j, 2))
			Next j

		End If
		' The dialog is closed and disposed whatever the outcome.
		NewFrm.Close()
		NewFrm.Dispose()

	End Sub
	''' <summary>
	''' Same flow as the tools grid, with iTypeChoix 1 for team members.
	''' </summary>
	Private Sub C1FGEquipes_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1FGEquipes.DoubleClick
		Dim j As Short
		Dim NewFrm As New FrmChoixListe
		NewFrm.iTypeChoix = 1

		'Chargement des données :
		NewFrm.Prechargement()

		'pré remplissage de l'autre grille :
		For j = 1 To C1FGEquipes.Rows.Count - 1
			NewFrm.C1FGSelection.AddItem(C1FGEquipes.[Item](j, 0) & vbTab & C1FGEquipes.[Item](j, 1) & vbTab & C1FGEquipes.[Item](j, 2))
		Next j

		NewFrm.ShowDialog()
		If RetourValide = True Then
			C1FGEquipes.Rows.Count = 1

			For j = 1 To NewFrm.C1FGSelection.Rows.Count - 1
				C1FGEquipes.AddItem(NewFrm.C1FGSelection.[Item](j, 0) & vbTab & NewFrm.C1FGSelection.[Item](j, 1) & vbTab & NewFrm.C1FGSelection.[Item](j, 2))
			Next j

		End If
		NewFrm.Close()
		NewFrm.Dispose()

	End Sub

	''' <summary>
	''' After the pilot drop-down closes, focus moves on to the start date.
	''' </summary>
	Private Sub C1Cbo_Pilote_Close(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1Cbo_Pilote.Close
		TxtDateDeb.Select()
	End Sub

	Private Sub C1Cbo_Poste_Close(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1Cbo_Poste.Close
		C1Cbo_Perte.Select()
	End Sub
	Private Sub C1Cbo_Poste_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1Cbo_Poste.LostFocus
		' Index 0 opens FrmDElem with NumDelem=6, then reloads the combo so new entries appear.
		If C1Cbo_Poste.SelectedIndex = 0 Then
			NumDelem = 6 'poste/machine
			Dim NewFrm As New FrmDElem
			NewFrm.ShowDialog()
			RemplirC1Combo(C1Cbo_Poste, "Poste / Machine", "postemachine", 3, "Identifiant;Libellé", "idposte,libposte", "", "idposte", , , True)
		End If
	End Sub
	Private Sub C1Cbo_Pilote_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1Cbo_Pilote.LostFocus
		' Shows the pilot as "matricule : name" once a row is selected.
		If C1Cbo_Pilote.SelectedIndex >= 0 Then
			TxtPilote.Text = C1Cbo_Pilote.Text & " : " & RechercheNomPrenomPersonnel(C1Cbo_Pilote.Text)
		End If
	End Sub

	Private Sub C1Cbo_Source_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1Cbo_Source.TextChanged
		' The comparison is on the first 10 characters only. This visibility decides whether
		' CmdVa0 stores a suggestion id.
		If Mid(C1Cbo_Source.Text, 1, 10) = "SUGGESTION" Then
			C1Cbo_Suggestion.Visible = True
		Else
			C1Cbo_Suggestion.Visible = False
		End If
	End Sub
End Class
