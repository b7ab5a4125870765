' Stand-in for AxMSFlexGridLib.AxMSFlexGrid (the MSFlexGrid ActiveX control): a plain grid on a
' DataGridView with the members the code calls (Rows, Cols, TextMatrix, Clear, Redraw).

Namespace AxMSFlexGridLib

    Public Class AxMSFlexGrid
        Inherits System.Windows.Forms.DataGridView

        Public Sub New()
            AllowUserToAddRows = False
            ColumnHeadersVisible = False
            RowHeadersVisible = False
            Me.ReadOnly = True
        End Sub

        Private Dibujar As Boolean = True
        Private Filas As Integer

        Public Property Redraw() As Boolean
            Get
                Return Dibujar
            End Get
            Set(ByVal value As Boolean)
                Dibujar = value
                If value Then ResumeLayout() Else SuspendLayout()
            End Set
        End Property

        ' A DataGridView holds rows only once it has columns: the rows asked for wait for them.
        Public Overloads Property Rows() As Integer
            Get
                Return Filas
            End Get
            Set(ByVal value As Integer)
                Filas = value
                Ajustar()
            End Set
        End Property

        Public Property Cols() As Integer
            Get
                Return ColumnCount
            End Get
            Set(ByVal value As Integer)
                ColumnCount = value
                Ajustar()
            End Set
        End Property

        Private Sub Ajustar()
            If ColumnCount = 0 Then Exit Sub
            While MyBase.Rows.Count > Filas
                MyBase.Rows.RemoveAt(MyBase.Rows.Count - 1)
            End While
            If Filas > MyBase.Rows.Count Then MyBase.Rows.Add(Filas - MyBase.Rows.Count)
        End Sub

        Public Property TextMatrix(ByVal row As Integer, ByVal col As Integer) As String
            Get
                Return Convert.ToString(MyBase.Rows(row).Cells(col).Value)
            End Get
            Set(ByVal value As String)
                MyBase.Rows(row).Cells(col).Value = value
            End Set
        End Property

        ' Clears the text of every cell, keeping the rows and columns.
        Public Sub Clear()
            For Each Fila As System.Windows.Forms.DataGridViewRow In MyBase.Rows
                For Each Celda As System.Windows.Forms.DataGridViewCell In Fila.Cells
                    Celda.Value = Nothing
                Next
            Next
        End Sub

    End Class

End Namespace
