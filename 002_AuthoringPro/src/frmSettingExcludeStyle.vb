' Lists every readable style name of the active Word document as checkable items and returns the
' checked names as a list. The constructor needs wdApp to have an active document. The property
' setter checks items by name, so it needs the list that the constructor builds.
Imports Microsoft.Office.Interop

Public Class frmSettingExcludeStyle

	Public Sub New()

	    ' 此為設計工具所需的呼叫。
	    InitializeComponent()

	    ' 在 InitializeComponent() 呼叫之後加入任何初始設定。
	    Dim li As New List(Of ListViewItem)
	    Dim st As String
	    For Each o As Word.Style In wdApp.ActiveDocument.Styles
	        ' A style whose local name can't be read is left out.
	        Try
	            st = o.NameLocal
	            li.Add(New ListViewItem(st))
	        Catch ex As Exception
	        End Try
	    Next
	    Me.lvExcludeStyle.Items.AddRange(li.ToArray)
	End Sub

	Public Property ExcludeStyleList() As List(Of String)
		Get
			Dim li As New List(Of String)
			For Each lvi As ListViewItem In Me.lvExcludeStyle.CheckedItems
				li.Add(lvi.Text)
			Next
			Return li
		End Get
		Set(ByVal value As List(Of String))
			For Each s As String In value
				For Each lvi As ListViewItem In Me.lvExcludeStyle.Items
					If lvi.Text = s Then
						lvi.Checked = True
						' Stops at the first item with a matching name.
						Exit For
					End If
				Next
			Next
		End Set
	End Property

End Class
