Option Strict Off
Option Explicit On
Imports System.IO
Imports System.Data.OleDb

Friend Class frmMdP
	Inherits System.Windows.Forms.Form
	Private vBaseOuverte As Boolean
	
	Private Sub frmMdP_Load(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Load
		' The invariant culture is used, so the separators are always "/" and ":" whatever the
		' machine's regional settings; FormatDateEcr becomes "dd/MM/yyyy" and FormatDHEcr
		' "dd/MM/yyyy HH:mm:ss".
		vgStrSepDate = System.Globalization.DateTimeFormatInfo.InvariantInfo.DateSeparator ' le type "/" ou "-" de séparateur de date
        vgStrSepHeure = System.Globalization.DateTimeFormatInfo.InvariantInfo.TimeSeparator ' le type ":" de séparateur des heures
        FormatDateEcr = "dd" & vgStrSepDate & "MM" & vgStrSepDate & "yyyy"
        FormatDHEcr = FormatDateEcr & " HH" & vgStrSepHeure & "mm" & vgStrSepHeure & "ss"
		
		Me.Text = "Identification"
        CmdVA0.Image = My.Resources.ico2.ToBitmap
		CmdVA0.Cursor = System.Windows.Forms.Cursors.Hand
        CmdVA1.Image = My.Resources.ico3.ToBitmap
		CmdVA1.Cursor = System.Windows.Forms.Cursors.Hand
		LblMdP0.Text = "Utilisateur"
		LblMdP1.Text = "Mot de passe"
		
		' The database connection is opened only on the first validation click, so a failed login
		' can be retried without reopening it.
		vBaseOuverte = False
		
		'On va chercher dans le fichier de configuration
		Dim objFSOini, objFichierini
		Dim ChaînePourTravail As String
		Dim TrouveNomBdD As Boolean
		
		'Ouverture de iKaizen.ini
		'-----------------------
		Try
			objFSOini = CreateObject("Scripting.FileSystemObject")
			objFichierini = objFSOini.OpenTextFile("iKaizen.ini", 1, 0)
			
			Try
				'Lecture du fichier ligne par ligne
				Do While Not objFichierini.AtEndOfStream
					ChaînePourTravail = objFichierini.ReadLine
					' Keys must start at column one with exactly one space before "=", and the
					' value starts right after the "=", so "TYPEBDD = 2" gives " 2", which CShort
					' turns into 2; a non-numeric value throws and lands in the inner Catch.
					If Mid(ChaînePourTravail, 1, 9) = "TYPEBDD =" Then
						vgTypeBdd = CShort(Mid(ChaînePourTravail, 10))
						' The line after TYPEBDD is read here, so the tests below apply to that
						' next line; if TYPEBDD is the last line, this ReadLine fails and the file
						' is reported as incorrect.
						ChaînePourTravail = objFichierini.ReadLine
					End If
					If Mid(ChaînePourTravail, 1, 8) = "NOMBDD =" Then
						vgNomBdD = Trim(Mid(ChaînePourTravail, 9))
						TrouveNomBdD = True
					End If
					If Mid(ChaînePourTravail, 1, 12) = "SERVEURBDD =" Then
						vgNomServeur = Trim(Mid(ChaînePourTravail, 13))
					End If
					If Mid(ChaînePourTravail, 1, 7) = "USERN =" Then
						vgUserBdD = Trim(Mid(ChaînePourTravail, 8))
					End If
					If Mid(ChaînePourTravail, 1, 7) = "PASSW =" Then
						vgPasswBdD = Trim(Mid(ChaînePourTravail, 8))
					End If
				Loop
				objFichierini.Close()
				' NOMBDD is the only required key; without it, End stops the whole application.
				If Not TrouveNomBdD Then
					EcranMessage("Le fichier iKaizen.ini est incorrect !")
					End
				End If
			Catch
				EcranMessage("Le fichier iKaizen.ini est incorrect !")
				End
			End Try
		Catch
			EcranMessage("Erreur d'ouverture du fichier iKaizen.ini")
			End
		End Try
		
		TxtMdP0.Text = "IKA"
		TxtMdP1.Text = "PASSWORD_PLACEHOLDER"
	End Sub
	
	Private Sub CmdVA0_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdVA0.Click
        Cursor.Current = Cursors.WaitCursor
		
		' The user id is upper-cased before being put into the query, so users typed in any case
		' are looked up in upper case.
		TxtMdP0.Text = UCase(TxtMdP0.Text)
		
		Dim rsmdp As DataSet
        Dim mdptmp As String
		Dim rsParam As DataSet
		
		If Not vBaseOuverte Then
			'Configuration de l'objet impression
			Select Case vgTypeBdd
				Case 0 'Access
					ObjImpression.CodeService = 0
					ObjImpression.Serveur = ""
					ObjImpression.Utilisateur = ""
					ObjImpression.Password = ""
                    ' A name of 14 characters or fewer is taken as a file in the current directory
                    ' and gets that directory prepended; longer names are used as given. The
                    ' secured Access case below uses 12 as its limit.
                    If vgNomBdD.Length <= 14 Then
                        ObjImpression.BaseDeDonnees = IO.Directory.GetCurrentDirectory & "\" & vgNomBdD
                    Else
                        ObjImpression.BaseDeDonnees = vgNomBdD
                    End If
                    vgChaineCo = "Provider=" & strObtenirProviderACE() & ";Data Source=" & vgNomBdD & ";Persist Security Info=False;"
                Case 1 'Access sécurisé
                    mdptmp = "DB_PASSWORD_PLACEHOLDER"
                    ObjImpression.CodeService = 4
					ObjImpression.Serveur = ""
					ObjImpression.Utilisateur = ""
					ObjImpression.Password = mdptmp
                    If vgNomBdD.Length <= 12 Then
                        ObjImpression.BaseDeDonnees = IO.Directory.GetCurrentDirectory & "\" & vgNomBdD
                    Else
                        ObjImpression.BaseDeDonnees = vgNomBdD
                    End If
                    vgChaineCo = "provider=" & strObtenirProviderACE() & ";data source=" & vgNomBdD & ";Jet OLEDB:Database Password=" & mdptmp
				Case 2 'SQL Server
					ObjImpression.CodeService = 1
					ObjImpression.BaseDeDonnees = vgNomBdD
					ObjImpression.Serveur = vgNomServeur
					ObjImpression.Utilisateur = vgUserBdD
					ObjImpression.Password = vgPasswBdD
					vgChaineCo = "provider=SQLOLEDB;Server=" & vgNomServeur & ";database=" & vgNomBdD & ";UID=" & vgUserBdD & ";Password=" & vgPasswBdD
                Case 3 'Oracle
                    ObjImpression.CodeService = 2
                    ObjImpression.Serveur = vgNomServeur
                    ObjImpression.Utilisateur = vgUserBdD
                    ObjImpression.Password = vgPasswBdD
                    vgChaineCo = "provider=OraOLEDB.Oracle;Data Source=" & vgNomServeur & ";User ID=" & vgUserBdD & ";Password=" & vgPasswBdD & ";OLEDB.NET=True;"
            End Select

            vgCnnKaizen = New OleDbConnection
            vgCnnKaizen.ConnectionString = vgChaineCo
            Try
                vgCnnKaizen.Open()
                ' OuvrirDataSet fills rsParam; a missing table or empty result throws and is
                ' reported by the Catch below, which ends the program.
                OuvrirDataSet("select * from param", rsParam) 'Pour vérifier qu'on a trouvé un fichier
                ' Only the values 0 and 1 in column 3 of the first param row let startup continue;
                ' any other value ends the program.
                If rsParam.Tables(0).Rows(0).Item(3) = 0 Then
                    If IsDBNull(rsParam.Tables(0).Rows(0).Item(1)) Then
                        'Mise en route
                        ExecuteSQL("update param set dlimproj=" & FcDate(1, DateAdd("d", -90, Today)) & ",lgdef=1," & "dlimsug=" & FcDate(1, DateAdd("d", -140, Today)))
                    Else
                        rsParam.Dispose()
                        End
                    End If
                ElseIf rsParam.Tables(0).Rows(0).Item(3) = 1 Then
                    ' Startup continues only if the column 1 date is no more than 130 days before
                    ' today and the column 2 date is exactly 50 days before it. For example, with
                    ' column 1 at today minus 90 and column 2 at today minus 140, the first test
                    ' gives -90 and the second gives -50, so both pass.
                    If DateDiff("d", Today, rsParam.Tables(0).Rows(0).Item(1)) >= -130 And DateDiff("d", rsParam.Tables(0).Rows(0).Item(1), rsParam.Tables(0).Rows(0).Item(2)) = -50 Then
                    Else
                        rsParam.Dispose()
                        ExecuteSQL("update param set lgdef=0")
                        End
                    End If
                Else
                    rsParam.Dispose()
                    End
                End If
                rsParam.Dispose()
                vBaseOuverte = True
            Catch ex As Exception
                EcranMessage("Erreur lors de l'ouverture de la base de données : " & ex.Message)
                End
            End Try
            'Initialisation de la chaîne de connexion dans l'objet impression
            ObjImpression.ChaineConnexion = vgChaineCo
		End If
		
		OuvrirDataSet("select * from utilisateurs where iduser=" & FcStr(TxtMdP0.Text) & " and mdp=" & FcStr(TxtMdP1.Text), rsmdp)
		Cursor.Current = Cursors.Default
		If rsmdp.Tables(0).Rows.Count = 0 Then
			rsmdp.Dispose()
            EcranMessage("Utilisateur non trouvé !")
			TxtMdP0.Focus()
		Else
			'Trouvé

			vgBoolDroitParam = False
			vgBoolDroitSuggest = False
			vgBoolDroitProjet = False
			
			' Column 5 of the user row holds rights flags by position: character 1 for parameters,
			' 2 for suggestions and 3 for projects. For example, "101" grants parameters and
			' projects but not suggestions.
			If Not IsDBNull(rsmdp.Tables(0).Rows(0).Item(1)) Then
				vgIdPersUtil = rsmdp.Tables(0).Rows(0).Item(1)
			Else
				vgIdPersUtil = ""
			End If
			If Mid(rsmdp.Tables(0).Rows(0).Item(5), 1, 1) = "1" Then
				vgBoolDroitParam = True
			End If
			If Mid(rsmdp.Tables(0).Rows(0).Item(5), 2, 1) = "1" Then
				vgBoolDroitSuggest = True
			End If
			If Mid(rsmdp.Tables(0).Rows(0).Item(5), 3, 1) = "1" Then
				vgBoolDroitProjet = True
			End If
			If Not IsDBNull(rsmdp.Tables(0).Rows(0).Item(7)) Then
				vgRepTravail = rsmdp.Tables(0).Rows(0).Item(7)
			Else
				vgRepTravail = "C:\"
			End If
			
			rsmdp.Dispose()
			' The first source whose id starts with "SUGGEST" is kept in vgIdSourceSuggestion;
			' when there is none, it is set to an empty string.
			OuvrirDataSet("select idsource from sources where idsource like 'SUGGEST%'", rsmdp)
			If rsmdp.Tables(0).Rows.Count = 0 Then
				vgIdSourceSuggestion = "" 'ne devrait jamais arriver
			Else
				vgIdSourceSuggestion = rsmdp.Tables(0).Rows(0).Item(0)
			End If
			rsmdp.Dispose()
			
			' The login form is hidden while the main form runs modally, and it is closed only
			' after the main form returns.
			Me.Hide()
			Dim frmxPrincipale As New FrmPrincipale_Kaizen
			frmxPrincipale.ShowDialog()
			Me.Close()
		End If
	End Sub
	
	Private Function strObtenirProviderACE() As String
		' The function scans the installed OLE DB providers and keeps the ACE provider with the
		' highest two-digit version. For example, "Microsoft.ACE.OLEDB.16.0" (characters 21 to 22
		' give "16") wins over "12.0". If no ACE provider is found, the function returns Nothing.
		Dim rs As OleDbEnumerator = New OleDbEnumerator
		Dim ligne As DataRow
		Dim i As Short = 0
		For Each ligne In rs.GetElements.Rows
			If Mid(ligne.Item(0), 1, 19) = "Microsoft.ACE.OLEDB" Then
				If i < CInt(Mid(ligne.Item(0), 21, 2)) Then
					i = CInt(Mid(ligne.Item(0), 21, 2))
					strObtenirProviderACE = ligne.Item(0)
				End If
			End If
		Next
	End Function
	
	Private Sub CmdVA1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdVA1.Click
		' The connection is closed only if it was opened by a previous validation click.
		If vBaseOuverte Then
			vgCnnKaizen.Close()
		End If
		Me.Close()
	End Sub
	
End Class
