Option Strict On

Imports System.ComponentModel
Imports System.IO.Ports

Partial Public Class MainDialog
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' The copy buffers are created up front, so a paste before any copy finds an empty instance
	''' rather than Nothing.
	''' </summary>
	Private CopyCue As New Cue
	Private CopyCueList As New CueList
	''' <summary>
	''' Steps are kept in their own buffer, apart from a copied whole cue list, so each kind of
	''' paste keeps its content.
	''' </summary>
	Private CopyCuelistSteps As New CueList
	Private CopySequence As New Sequence
	Private CopySuperCue As New SuperCue
	Private CopySuperCueSteps As New SuperCue
	''' <summary>
	''' The bound 511 is the highest index, so the array holds 512 boxes (0 to 511), one for each
	''' address of a DMX512 universe.
	''' </summary>
	Private DeviceArray(511) As PictureBox

	''' <summary>
	''' Windows Forms needs a single-threaded apartment for the clipboard and the file dialogs.
	''' </summary>
	<STAThread()> _
	Public Shared Sub Main()
		' This call blocks and runs the message loop until the dialog is closed.
		Application.Run(New MainDialog)
	End Sub

#Region " Vom Designer generiert "

	Sub New()
		MyBase.New()
		' The serial link object exists before any handler can start a transfer.
		DLThread = New RS232Communication()

		'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
		InitializeComponent()
	End Sub

	'Das Formular überschreibt den Löschvorgang der Basisklasse und führt eine Bereinigung durch.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		' When disposing is False, other managed objects may already be finalized and must not be
		' touched.
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Wird vom Windows Form-Designer benötigt.

	'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
	'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
	'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
#End Region

End Class
