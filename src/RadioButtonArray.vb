' Keeps a growing list of radio buttons labelled COM01, COM02 and so on, placed on the host group
' box or, when none is given, on the form. The constructor adds the first button, and Remove takes
' off the newest one. Clicking any button stores its zero-based position in Index and clears
' Form1.COMautomatica.
Imports System, System.Collections, System.Collections.Generic
Imports System.Text, System.Windows.Forms
Public Class RadioButtonArray
    Inherits CollectionBase
    Private ReadOnly HostForm As Form
    Private ReadOnly HostGroupBox As GroupBox
    Private indice As Integer

    Public Function AddNewRadioButton() As RadioButton
        Dim NewButton As New RadioButton
        List.Add(NewButton)
        If IsNothing(HostGroupBox) Then
            HostForm.Controls.Add(NewButton)
        Else
            HostGroupBox.Controls.Add(NewButton)
        End If
        NewButton.Width = 80
        ' For the sixth button, Count is 6, which gives row 5 Mod 4 = 1 and column Fix(5 / 4) = 1.
        ' That places it at Top 45 and Left 95, so the buttons fill four rows per column.
        NewButton.Top = 20 + ((Count - 1) Mod 4) * 25
        NewButton.Left = 10 + Fix((Count - 1) / 4) * 85
        ' Tag holds the 1-based count, which ClickHandler turns back into the zero-based Index.
        NewButton.Tag = Count
        NewButton.Text = "COM" & Format(Count, "00")
        AddHandler NewButton.Click, AddressOf ClickHandler
        Return NewButton
    End Function

    Public Sub New(ByVal Host As Form, ByVal Group As GroupBox)
        HostForm = Host
        HostGroupBox = Group
        AddNewRadioButton()
    End Sub

    Default Public ReadOnly Property Item(ByVal Index As Integer) As RadioButton
        Get
            Return CType(List(Index), RadioButton)
        End Get
    End Property

    Public ReadOnly Property Index As Integer
        Get
            Return indice
        End Get

    End Property

    Public Sub Remove() ' Removes top (latest) item
        If Count > 0 Then
            If IsNothing(HostGroupBox) Then
                HostForm.Controls.Remove(Item(Count - 1))
            Else
                HostGroupBox.Controls.Remove(Item(Count - 1))
            End If
            List.RemoveAt(Count - 1)
        End If
    End Sub

    Public Sub ClickHandler(ByVal Sender As Object, ByVal e As EventArgs)
        indice = CType(Sender.Tag, Integer) - 1
        Form1.COMautomatica = False
    End Sub

End Class
