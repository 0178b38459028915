<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class docmanform
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.docList = New System.Windows.Forms.ListView
        Me.nameColumn = New System.Windows.Forms.ColumnHeader
        Me.dateColumn = New System.Windows.Forms.ColumnHeader
        Me.addBut = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SuspendLayout()
        '
        'docList
        '
        Me.docList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.nameColumn, Me.dateColumn})
        Me.docList.FullRowSelect = True
        Me.docList.Location = New System.Drawing.Point(8, 8)
        Me.docList.MultiSelect = False
        Me.docList.Name = "docList"
        Me.docList.Size = New System.Drawing.Size(420, 300)
        Me.docList.TabIndex = 0
        Me.docList.Tag = "Double click to open a Document, or Drag it into an Email"
        Me.docList.View = System.Windows.Forms.View.Details
        '
        'nameColumn
        '
        Me.nameColumn.Text = "Document"
        Me.nameColumn.Width = 300
        '
        'dateColumn
        '
        Me.dateColumn.Text = "Added"
        Me.dateColumn.Width = 100
        '
        'addBut
        '
        Me.addBut.Location = New System.Drawing.Point(8, 316)
        Me.addBut.Name = "addBut"
        Me.addBut.Size = New System.Drawing.Size(120, 26)
        Me.addBut.TabIndex = 1
        Me.addBut.Tag = "Click to Add a Document to the Document Manager"
        Me.addBut.Text = "&Add Document"
        '
        'docmanform
        '
        Me.ClientSize = New System.Drawing.Size(436, 350)
        Me.Controls.Add(Me.docList)
        Me.Controls.Add(Me.addBut)
        Me.Name = "docmanform"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Document Manager"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents docList As System.Windows.Forms.ListView
    Friend WithEvents nameColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents dateColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents addBut As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
End Class
