' Lets the user pick a date range and a user, then build and export a listing. The two date text
' boxes reject typing. Clicking one shows its calendar (MC1 or MC2), which writes the chosen date
' back as text and hides again when it loses focus. Button1 runs the build routine on Form1 and
' then enables Button2. Button2 hands DataGrid4 to Form1 for export.
Imports System.Data.Sql
Imports Microsoft.VisualBasic
Imports System.DirectoryServices
Imports System.Data.OleDb
Imports System.Management
Imports System.Security
Imports System.Security.Cryptography

Public Class fichemp

    ''' <summary>
    ''' The calendar is how this box gets its value, because the KeyPress handler below discards
    ''' typed characters.
    ''' </summary>
    Private Sub fechalistadosemp1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles fechalistadosemp1.Click

        MC1.Visible = True

    End Sub

    Private Sub fechalistadosemp1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles fechalistadosemp1.KeyPress

        ' Replacing the typed character with Chr(0) keeps printable keys, and Backspace, out of
        ' the box, so its text comes only from MC1.
        e.KeyChar = Chr(0)

    End Sub

    Private Sub fechalistadosemp1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fechalistadosemp1.TextChanged

    End Sub

    Private Sub fechalistadosemp2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles fechalistadosemp2.Click

        MC2.Visible = True

    End Sub

    Private Sub fechalistadosemp2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles fechalistadosemp2.KeyPress

        e.KeyChar = Chr(0)

    End Sub

    Private Sub fechalistadosemp2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fechalistadosemp2.TextChanged

    End Sub

    ''' <summary>
    ''' e.Start is the first day of the selected range. The yyyy-MM-dd pattern zero-pads the month
    ''' and day, so the third month's fifth day ends in "-03-05".
    ''' </summary>
    Private Sub MC1_DateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MC1.DateChanged

        fechalistadosemp1.Text = e.Start.ToString("yyyy-MM-dd")

    End Sub

    Private Sub MC2_DateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MC2.DateChanged

        fechalistadosemp2.Text = e.Start.ToString("yyyy-MM-dd")

    End Sub

    ''' <summary>
    ''' Hiding on focus loss makes the calendar behave like a drop-down that closes once the user
    ''' moves elsewhere.
    ''' </summary>
    Private Sub MC1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MC1.LostFocus

        MC1.Visible = False

    End Sub

    Private Sub MC2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MC2.LostFocus

        MC2.Visible = False

    End Sub

    ''' <summary>
    ''' Swallowing keystrokes limits this combo box to picking from its list rather than typing free
    ''' text.
    ''' </summary>
    Private Sub usuariosempa_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles usuariosempa.KeyPress

        e.KeyChar = Chr(0)

    End Sub

    Private Sub usuariosempa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles usuariosempa.SelectedIndexChanged

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Button2 is enabled only after this call returns, so export becomes available once the
        ' build step has run.
        Form1.creartablatempfichajesemparaejados()

        Button2.Enabled = True

    End Sub

    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub

    Private Sub DataGrid4_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click


    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' The grid control itself is passed, so the export works from whatever DataGrid4 shows at
        ' click time.
        Form1.Exportar(DataGrid4)


    End Sub

    Private Sub fichemp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Uses the same Chr(0) swallowing as the date boxes. There is no Handles clause, so it runs
    ''' only if attached to a control elsewhere.
    ''' </summary>
    Private Sub tipo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        e.KeyChar = Chr(0)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub tipo2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        e.KeyChar = Chr(0)
    End Sub
End Class
