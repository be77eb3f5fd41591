' A form whose indexed checkbox clicks pass the clicked filter's data from vFiltros to
' B_Filtros.sCarregaDados, skipped while bLoad is True.
<CompilerServices.DesignerGenerated()> _
Partial Friend Class f77BaixadaRelatorio
	Inherits VBLibrary.VB6Form
    Dim oBancoAgrupamento As oBancoAgrupamento
    Dim oBancoGrupo As oBancoGrupo
      Private vFiltros() As TEstruturaFiltros
        Dim iIdxBanco As Short
    Dim iIdxFolha As Short
    Dim iIdxRubri As Short
    Dim iQtdFolha As Short
    Dim bLoad As Boolean
Private Sub ChkHabilitado_Click(ByRef Index As Short)
    ' The checkbox Index also indexes vFiltros, so vFiltros needs an element at every checkbox
    ' index.
    If Not bLoad Then B_Filtros.sCarregaDados(Me, vFiltros, vFiltros(Index).Dados, False)
End Sub


End Class
