' Applies Hungarian or Polish text to the save-settings form's title, labels, buttons, grid
' headers and checkbox, and moves and resizes some labels to fit. Label positions come from the
' current positions of ButtonSSPath, ButtonSSSearch and LabelSSModelno, so those controls should
' already be laid out. Because no label position is computed from its own old value, calling
' either routine again gives the same layout.
Partial Public Class SaveSetting
    Inherits System.Windows.Forms.Form

    Private Sub SetLanguage_Hungarian( )
        Me.Text = "Beállítások mentése"
        ' The "/" is floating-point division and CInt rounds the result. For example, a button Y
        ' of 50 puts the label at 60.
        LabelSSPath.Location = New Point( LabelSSModelno.Location.X , CInt( ButtonSSPath.Location.Y / 5 * 6 ) )
        LabelSSPath.Font = New Font( "MS UI Gothic" , 12.0F )
        ' For example, a search button Y of 90 puts this label at 100.
        LabelSSSearchWord.Location = New Point( LabelSSModelno.Location.X , CInt( ButtonSSSearch.Location.Y / 9 * 10 ) )
        LabelSSSearchWord.Font = New Font( "MS UI Gothic" , 12.0F )
        LabelSSModelno.Font = New Font( "MS UI Gothic" , 12.0F )
        LabelSSFilename.Font = New Font( "MS UI Gothic" , 12.0F )
        LabelSSPath.Text = "Elérési út:"
        ButtonSSPath.Text = "Kiválasztás"
        LabelSSSearchWord.Text = "Kereső szó:"
        ButtonSSSearch.Text = "Keresés"
        ' Columns 0 and 1 must exist, or the indexer throws.
        DataGridViewSS.Columns( 0 ).HeaderText = "Model szám"
        DataGridViewSS.Columns( 1 ).HeaderText = "Fájl név"
        LabelSSModelno.Text = "Model szám:"
        LabelSSFilename.Text = "Fájl név:"
        ButtonSSDelete.Text = "Törlés"
        ButtonSSOK.Text = "OK"
        ' These are fixed coordinates, not derived from other controls.
        CheckBoxSetDateTime.Location = New Point( 571 , 331 )
        CheckBoxSetDateTime.Text = "Idő/dátum beállítása"
	End Sub

	Private Sub SetLanguage_Polish( )
		Me.Text = "Zapisz ustawienia"
		' Scaling X by 14/17 moves the label left, so an X of 34 becomes 28. The smaller 9.5 font
		' differs from the Hungarian layout.
		LabelSSPath.Location = New Point( CInt( LabelSSModelno.Location.X / 17 * 14 ) , CInt( ButtonSSPath.Location.Y / 5 * 6 ) )
		LabelSSPath.Font = New Font( "MS UI Gothic" , 9.5F )
		LabelSSSearchWord.Location = New Point( CInt( LabelSSModelno.Location.X / 17 * 14 ) , CInt( ButtonSSSearch.Location.Y / 9 * 10 ) )
		LabelSSSearchWord.Font = New Font( "MS UI Gothic" , 9.5F )
		LabelSSModelno.Font = New Font( "MS UI Gothic" , 12.0F )
		LabelSSFilename.Font = New Font( "MS UI Gothic" , 12.0F )
		LabelSSPath.Text = "Ścieżka:"
		ButtonSSPath.Text = "Wybierz"
		LabelSSSearchWord.Text = "Wyszukiwane słowo:"
		ButtonSSSearch.Text = "Szukaj"
		DataGridViewSS.Columns( 0 ).HeaderText = "Nr. modelu"
		DataGridViewSS.Columns( 1 ).HeaderText = "Nazwa pliku"
		LabelSSModelno.Text = "Nr. modelu:"
		LabelSSFilename.Text = "Nazwa pliku:"
		ButtonSSDelete.Text = "Usuń"
		ButtonSSOK.Text = "OK"
		CheckBoxSetDateTime.Location = New Point( 583 , 331 )
		CheckBoxSetDateTime.Text = "Ustaw Datę/Czas"
	End Sub

End Class
