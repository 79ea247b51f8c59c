Imports System.Data.OleDb
Imports ADODB

Partial Public Class TastieraVerticale
    Inherits System.Windows.Forms.Form

    Dim Rs2 As ADODB.Recordset = New ADODB.RecordsetClass
    Dim con As ADODB.Connection = New ADODB.ConnectionClass
    Dim rs As ADODB.Recordset = New ADODB.RecordsetClass
    Dim i As Long = 0

    Dim Visualizza As Boolean = True
    Dim Blocca As Boolean = False
    Dim RicordaRecordset As String = ""
    Dim StpTriade As Boolean = False

    Dim Image9 As Integer = 0
    Dim Image10 As Integer = 0

    Dim Image7 As Integer = 0
    Dim Image8 As Integer = 0
    Dim Image5 As Integer = 0
    Dim Image6 As Integer = 0
    Dim Image14 As Integer = 0
    Dim Image15 As Integer = 0
    Dim Image16 As Integer = 0
    Dim Image17 As Integer = 0
    Dim Image18 As Integer = 0
    Dim Image19 As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit Dispose, not from finalization, and the
            ' container is Nothing when the designer created none.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form still releases its window and resources even when
            ' disposing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

End Class
