''' <summary>
''' A dialog that shows a caller-supplied label, lets the user pick a start and end number up to a
''' caller-set maximum, and reports whether the RbTodos option was chosen. The Load handler checks
''' RbGama first, and the range panel is enabled only while RbGama stays checked.
''' </summary>
Public Class EliminarGrupos

    Public WriteOnly Property NomeFiltro() As String
        Set(ByVal value As String)
            LabelNomeFiltro.Text = value
        End Set
    End Property

    Public ReadOnly Property NUDinizio() As Integer
        Get
            Dim NUDinicial As Integer
            ' The control's Decimal Value is converted to Integer on assignment.
            NUDinicial = NUDinicio.Value
            Return NUDinicial
        End Get
    End Property
    Public ReadOnly Property NUDfine() As Integer
        Get
            Dim NUDfinal As Integer
            NUDfinal = NUDfim.Value
            Return NUDfinal
        End Get
    End Property
    Public WriteOnly Property MaxNud() As Integer
        Set(ByVal value As Integer)
            ' Both controls are reset to the range 1 to value, with 1 selected, so any earlier
            ' choice is discarded.
            NUDinicio.Minimum = 1
            NUDinicio.Maximum = value
            NUDinicio.Value = 1
            NUDfim.Minimum = 1
            NUDfim.Maximum = value
            NUDfim.Value = 1
        End Set
    End Property
    Public ReadOnly Property RbExcluir() As Boolean
        Get
            ' True only when RbTodos is checked; the range values are still returned either way.
            Dim Excluir As Boolean = RbTodos.Checked
            Return Excluir
        End Get
    End Property

    Private Sub EliminarGrupos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RbGama.Checked = True
    End Sub

    Private Sub RbGama_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RbGama.CheckedChanged
        ' Unchecking RbGama disables the start and end controls.
        PanelGama.Enabled = RbGama.Checked
    End Sub
End Class
