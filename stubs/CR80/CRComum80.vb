' Stand-in for what the maker's CR…80 user controls (ActiveX, can't be had) share: VB6 drawing settings, parameterised queries and the list to choose a row from.
Namespace CRComum80

    ''' <summary>Base of the CR…80 user controls.</summary>
    Public Class CRControle
        Inherits VBLibrary.VB6UserControl
        Implements System.ComponentModel.ISupportInitialize

        Private mBackStyle As VBLibrary.VB6BackStyleConstants = 1

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
            SuspendLayout()
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            ResumeLayout(False)
        End Sub

        ''' <summary>VB6 AutoRedraw: what is drawn persists; double buffering does that here.</summary>
        Public Property AutoRedraw() As Boolean
            Get
                Return DoubleBuffered
            End Get
            Set(ByVal value As Boolean)
                DoubleBuffered = value
            End Set
        End Property

        ''' <summary>VB6 BackStyle: transparent lets the container show through.</summary>
        Public Property BackStyle() As VBLibrary.VB6BackStyleConstants
            Get
                Return mBackStyle
            End Get
            Set(ByVal value As VBLibrary.VB6BackStyleConstants)
                mBackStyle = value
                If value = VBLibrary.VB6BackStyleConstants.vbTransparent Then BackColor = Color.Transparent
            End Set
        End Property

        ''' <summary>VB6 ScaleMode of the control's drawing surface (its children are laid out in pixels).</summary>
        Public Property ScaleMode() As VBLibrary.VBRUN.ScaleModeConstants = VBLibrary.VBRUN.ScaleModeConstants.vbPixels

        ''' <summary>Runs pSql, its ? marks filled with pValores in order, on pConexao or, without one, on the connection the start gave the CR80 stand-ins.</summary>
        Protected Shared Function Consulta(ByVal pConexao As ADODB.Connection, ByVal pSql As String, ByVal ParamArray pValores() As Object) As ADODB.Recordset
            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = If(pConexao, CRLib80.CRBiblioteca.CR_oConexao)
            If cmd.ActiveConnection Is Nothing Then Err.Raise(3704, "CR80", "Nenhuma conexão com o banco de dados.")
            cmd.CommandText = pSql
            For Each v As Object In pValores
                cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 0, v))
            Next
            Return cmd.Execute()
        End Function

        ''' <summary>The rows of a recordset, each column as text ("" for NULL).</summary>
        Protected Shared Function Linhas(ByVal rs As ADODB.Recordset) As List(Of String())
            Dim lista As New List(Of String())
            Do While Not rs.EOF
                Dim linha(rs.Fields.Count - 1) As String
                For i As Integer = 0 To linha.Length - 1
                    Dim v As Object = rs.Fields(i).Value
                    linha(i) = If(IsDBNull(v) OrElse v Is Nothing, "", Trim(CStr(v)))
                Next
                lista.Add(linha)
                rs.MoveNext()
            Loop
            Return lista
        End Function
    End Class

    ''' <summary>Base of the selectors (company, branch, person type): a drop-down list filled from the database.</summary>
    Public Class CRSeletor
        Inherits CRControle

        ''' <summary>The selection changed (also after CR_Carrega): True when an entry with a code is selected.</summary>
        Public Event Resposta(ByVal pModo As Boolean)
        Public Event Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String, ByVal Tipo As Short)

        Protected cbLista As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Dock = DockStyle.Fill}
        Private mLinhas As New List(Of String())
        Private mCarregando As Boolean

        Public Property CR_DBClasse() As Integer
        Public Property CR_DBConexao() As ADODB.Connection
        ''' <summary>A first entry "Selecione" (no code) heads the list.</summary>
        Public Property CR_IncluiMsgSelecao() As Boolean

        Public Sub New()
            Controls.Add(cbLista)
            AddHandler cbLista.SelectedIndexChanged, Sub() If Not mCarregando Then Responde()
        End Sub

        ''' <summary>Fills the list from pSql (column 0 the code, 1 the name, the rest kept), selects pCodigo and raises Resposta; Erro when the query fails.</summary>
        Protected Sub Carrega(ByVal pCodigo As String, ByVal pTodas As Boolean, ByVal pSql As String, ByVal ParamArray pValores() As Object)
            Dim linhas As List(Of String())
            Try
                linhas = CRControle.Linhas(Consulta(CR_DBConexao, pSql, pValores))
            Catch ex As Exception
                RaiseEvent Erro(Err.Number, ex.Message, Name & ".CR_Carrega", 0)
                Exit Sub
            End Try
            mCarregando = True
            mLinhas.Clear()
            cbLista.Items.Clear()
            If CR_IncluiMsgSelecao Then mLinhas.Add(Nothing) : cbLista.Items.Add("<Selecione>")
            If pTodas Then mLinhas.Add({"", "Todos", "", "", ""}) : cbLista.Items.Add("<Todos>")
            For Each l As String() In linhas
                mLinhas.Add(l)
                cbLista.Items.Add(l(0) & " - " & l(1))
            Next
            mCarregando = False
            Seleciona(pCodigo)
        End Sub

        ''' <summary>Selects the entry of code pCodigo (none found: the first entry, or none) and raises Resposta.</summary>
        Protected Sub Seleciona(ByVal pCodigo As String)
            mCarregando = True
            Dim i As Integer = mLinhas.FindIndex(Function(l) l IsNot Nothing AndAlso l(0) = Trim(pCodigo) AndAlso Trim(pCodigo) <> "")
            cbLista.SelectedIndex = If(i >= 0, i, If(mLinhas.Count > 0 AndAlso mLinhas(0) Is Nothing, 0, -1))
            mCarregando = False
            Responde()
        End Sub

        ''' <summary>The selected entry's row (code, name, …), or Nothing.</summary>
        Protected Function Linha() As String()
            If cbLista.SelectedIndex < 0 Then Return Nothing
            Return mLinhas(cbLista.SelectedIndex)
        End Function

        ''' <summary>Column pColuna of the selected entry ("" when none).</summary>
        Protected Function Coluna(ByVal pColuna As Integer) As String
            Dim l As String() = Linha()
            Return If(l Is Nothing OrElse pColuna >= l.Length, "", l(pColuna))
        End Function

        Private Sub Responde()
            RaiseEvent Resposta(Linha() IsNot Nothing)
        End Sub
    End Class

    ''' <summary>Modal list of rows to choose one from; a double click or OK chooses.</summary>
    Public Class CRListaEscolha
        Inherits Form

        Private lvLista As New ListView
        Private opOrdem(1) As RadioButton
        Private mCarrega As Func(Of Boolean, List(Of String()))
        Private mLinhas As New List(Of String())
        Private mEscolhida As String()

        ''' <summary>
        ''' Shows the rows pCarrega gives (its argument: alphabetical order instead of by code) under pTitulos
        ''' and returns the row chosen, or Nothing when the list is closed without a choice.
        ''' </summary>
        Public Shared Function Escolhe(ByVal pTitulo As String, ByVal pTitulos() As String, ByVal pCarrega As Func(Of Boolean, List(Of String())), ByVal pOrdena As Boolean) As String()
            Using f As New CRListaEscolha(pTitulo, pTitulos, pCarrega, pOrdena)
                f.ShowDialog()
                Return f.mEscolhida
            End Using
        End Function

        Private Sub New(ByVal pTitulo As String, ByVal pTitulos() As String, ByVal pCarrega As Func(Of Boolean, List(Of String())), ByVal pOrdena As Boolean)
            Text = pTitulo
            mCarrega = pCarrega
            Size = New Size(520, 420)
            StartPosition = FormStartPosition.CenterParent
            MinimizeBox = False : MaximizeBox = False : ShowInTaskbar = False
            Dim rodape As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 34, .FlowDirection = FlowDirection.RightToLeft}
            Dim cmdCancela As New Button With {.Text = "Cancelar", .DialogResult = DialogResult.Cancel}
            Dim cmdOK As New Button With {.Text = "OK"}
            AddHandler cmdOK.Click, Sub() Confirma()
            rodape.Controls.Add(cmdCancela)
            rodape.Controls.Add(cmdOK)
            For i As Integer = 1 To 0 Step -1
                opOrdem(i) = New RadioButton With {.Text = If(i = 0, "Por código", "Alfabética"), .AutoSize = True, .Visible = pOrdena, .Checked = (i = 0)}
                AddHandler opOrdem(i).CheckedChanged, Sub() Recarrega()
                rodape.Controls.Add(opOrdem(i))
            Next
            lvLista.Dock = DockStyle.Fill
            lvLista.View = View.Details
            lvLista.FullRowSelect = True
            lvLista.MultiSelect = False
            lvLista.HideSelection = False
            For Each t As String In pTitulos
                lvLista.Columns.Add(t, 480 \ pTitulos.Length)
            Next
            AddHandler lvLista.DoubleClick, Sub() Confirma()
            Controls.Add(lvLista)
            Controls.Add(rodape)
            AcceptButton = cmdOK
            CancelButton = cmdCancela
            Recarrega()
        End Sub

        Private Sub Recarrega()
            mLinhas = mCarrega(opOrdem(1).Checked)
            Mostra()
        End Sub

        Private Sub Mostra()
            lvLista.BeginUpdate()
            lvLista.Items.Clear()
            For Each linha As String() In mLinhas
                lvLista.Items.Add(New ListViewItem(linha) With {.Tag = linha})
            Next
            If lvLista.Items.Count > 0 Then lvLista.Items(0).Selected = True
            lvLista.EndUpdate()
        End Sub

        Private Sub Confirma()
            If lvLista.SelectedItems.Count = 0 Then Exit Sub
            mEscolhida = DirectCast(lvLista.SelectedItems(0).Tag, String())
            DialogResult = DialogResult.OK
        End Sub
    End Class

End Namespace
