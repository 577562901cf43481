''' <summary>
''' Edits five indexed parameter sets (maskOfValue, Value_Name, ad_res, multiplier) plus ad_resTable
''' and VREF_default. Load copies the shared values into text boxes. Apply copies them back, caps
''' each ad_res entry, persists everything with SaveSetting under the application title, calls
''' form1.Settypes and closes. Cancel closes without writing anything back.
''' </summary>
Public Class Form2
	Dim myapp As String = My.Application.Info.Title
	Private Sub Form2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Me.Text = "Parameters Settings"
		TxtMask1.Text = maskOfValue(0)
		txtmask2.Text = maskOfValue(1)
		txtmask3.Text = maskOfValue(2)
		txtmask4.Text = maskOfValue(3)
		txtmask5.Text = maskOfValue(4)
		txttype1.Text = Value_Name(0)
		txttype2.Text = Value_Name(1)
		txttype3.Text = Value_Name(2)
		txttype4.Text = Value_Name(3)
		txttype5.Text = Value_Name(4)
		txtadres0.Text = ad_res(0)
		txtadres1.Text = ad_res(1)
		txtadres2.Text = ad_res(2)
		txtadres3.Text = ad_res(3)
		txtadres4.Text = ad_res(4)
		txtmultiplier0.Text = multiplier(0)
		txtmultiplier1.Text = multiplier(1)
		txtmultiplier2.Text = multiplier(2)
		txtmultiplier3.Text = multiplier(3)
		txtmultiplier4.Text = multiplier(4)
		txtadrestable.Text = ad_resTable
		txtvref.Text = VREF_default
	End Sub

	Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
		maskOfValue(0) = TxtMask1.Text
		maskOfValue(1) = txtmask2.Text
		maskOfValue(2) = txtmask3.Text
		maskOfValue(3) = txtmask4.Text
		maskOfValue(4) = txtmask5.Text
		Value_Name(0) = txttype1.Text
		Value_Name(1) = txttype2.Text
		Value_Name(2) = txttype3.Text
		Value_Name(3) = txttype4.Text
		Value_Name(4) = txttype5.Text
		ad_res(0) = txtadres0.Text
		ad_res(1) = txtadres1.Text
		ad_res(2) = txtadres2.Text
		ad_res(3) = txtadres3.Text
		ad_res(4) = txtadres4.Text
		multiplier(0) = txtmultiplier0.Text
		multiplier(1) = txtmultiplier1.Text
		multiplier(2) = txtmultiplier2.Text
		multiplier(3) = txtmultiplier3.Text
		multiplier(4) = txtmultiplier4.Text
		ad_resTable = txtadrestable.Text
		VREF_default = txtvref.Text
		Dim i As Byte
		For i = 0 To 4
			SaveSetting(myapp, "mask", i, maskOfValue(i))
			SaveSetting(myapp, "type", i, Value_Name(i))
			' Caps each ad_res entry at ad_resTable before saving, so both the saved setting and
			' the in-memory array hold the capped value.
			If ad_res(i) > ad_resTable Then ad_res(i) = ad_resTable
			SaveSetting(myapp, "adres", i, ad_res(i))
			SaveSetting(myapp, "multP", i, multiplier(i))
		Next
		' These two single values are written to their own sections, apart from the per-index
		' sections written in the loop.
		SaveSetting(myapp, "addefault", "addef", ad_resTable)
		SaveSetting(myapp, "adrefdef", "adref", VREF_default)
		' Runs only after every value is assigned and saved, so form1 works with the new settings.
		form1.Settypes()
		Me.Close()
	End Sub

	''' <summary>
	''' Text box edits are discarded, and the shared values keep what they held when the form
	''' opened.
	''' </summary>
	Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
		Me.Close()

	End Sub
End Class
