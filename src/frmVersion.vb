''' <summary>
''' Version dialog: OK closes the form, clicking the title label opens a web page through the
''' shell's default handler, and the Load handler does nothing.
''' </summary>
Public Class frmVersion

	Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
		Me.Close()
	End Sub

	Private Sub lblTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblTitle.Click
		System.Diagnostics.Process.Start("https://eltatro.net/freesoft/exiftw/")
	End Sub

	Private Sub frmVersion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

	End Sub
End Class
