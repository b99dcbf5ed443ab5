Imports System.Collections
Imports System.Windows.Forms
Imports System.ComponentModel

#Region "COMMAND DISPATCHER"
Public Class DbButton
    Inherits Button

    ''' A megnyomott gombhoz tartozó parancs szövege
    Private _command As String

    ''' A megnyomott gombhoz tartozó parancs argumentumai
    Private _args As Hashtable

    'constructor
    Public Sub New()
        Me.FlatStyle = Windows.Forms.FlatStyle.Popup

        Me._args = New Hashtable
    End Sub

    ''' A parancs
    <Category("DoCommand")> _
    <Description("A parancs")> _
    Public Property Command() As String
        Get
            Return Me._command
        End Get
        Set(ByVal Value As String)
            Me._command = Value
        End Set
    End Property

    ''' A parancs argumentumai
    <Description("A parancs argumentumai")> _
    <Category("DoCommand")> _
    Public Property Args() As Hashtable
        Get
            Return Me._args
        End Get
        Set(ByVal Value As Hashtable)
            Me._args = Value
        End Set
    End Property

    ''' <summary>
    ''' A formok megelégedésére...
    ''' </summary>
    Public Sub DbButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click
        ' be kell tenni a _command-ot a _args-ba...
        Me._args.Remove("Cmd")
        Me._args.Add("Cmd", Me.Command)

        CType(Me.FindForm(), AbstractForm).Control.DoCommand(Me, Me._args)
    End Sub
End Class
#End Region
