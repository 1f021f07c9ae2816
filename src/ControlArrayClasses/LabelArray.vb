' Keeps a list of labels and places each one on a host form's Controls as it is created. The
' constructor starts the list with one label. ReNew disposes every label and starts over with one
' hidden label.
Option Explicit On
Option Strict On
Imports System
Imports System.Windows.Forms
Imports System.Collections

Namespace ControlArrayClasses
    Public Class LabelArray
        Inherits CollectionBase
        Private ReadOnly HostForm As Form

        Public Sub New(ByVal host As Form)
            MyBase.New()
            HostForm = host
            AddNewLabel()
        End Sub

        Public Sub ReNew()
            HostForm.SuspendLayout()
            For Each d As Control In List
                HostForm.Controls.Remove(d)
                d.Dispose()
            Next
            List.Clear()
            HostForm.ResumeLayout(False)
            HostForm.PerformLayout()
            AddNewLabel()
            ' The single fresh label is hidden, unlike the one the constructor creates.
            Item(0).Visible = False
        End Sub

        Public Function AddNewLabel() As Label

            Dim res As Label = New Label
            List.Add(res)
            HostForm.Controls.Add(res)
            If Count > 1 Then
            End If

            res.Left = 4
            ' Count is read after the add, so Tag numbering starts at 1 for the first label.
            res.Tag = Count
            res.AutoSize = True
            Return res

        End Function

        Default Public ReadOnly Property Item(ByVal Index As Int32) As Label
            Get
                Return CType(List.Item(Index), Label)
            End Get
        End Property

        Public Sub Remove()

            ' Takes off only the most recently added label, from both the form and the list.
            If Count > 0 Then
                HostForm.Controls.Remove(Item(Count - 1))
                List.RemoveAt(Count - 1)
            End If

        End Sub

        Public Sub ClickHandler(ByVal sender As Object, ByVal e As EventArgs)
            MessageBox.Show("you have clicked button " & CStr(CType(sender, Button).Tag))
        End Sub
    End Class
End Namespace
