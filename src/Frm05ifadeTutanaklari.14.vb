Imports System.Data.OleDb
Partial Public Class Frm05ifadeTutanaklari
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Friend WithEvents Label6 As System.Windows.Forms.Label
    ''' <summary>
    ''' Declared WithEvents so methods in this partial class can attach with Handles clauses, and
    ''' assigning a different control to the field moves those handlers to it.
    ''' </summary>
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton

#Region "Degerler"

#End Region

End Class
