' Checks browser favourites for broken links, using worker threads. Scanner.LoadIE fills the
' shared Favourites list from .url shortcuts, and Checker.Start then resets the shared flags and
' builds one ThreadInfo slot per configured thread. Start polls on the calling thread, starting or
' replacing worker threads until AllFavesChecked or Abort is set. Each Threader.Check run claims
' one unassigned favourite, fetches it through SendRequest, reports any non-empty result through
' AddResult and increments CheckCount.
Imports System.IO
Imports System.Net

Namespace Core
	Public Class Checker
		''' <summary>
		''' One ThreadInfo per worker slot, rebuilt by SetupThreads. Workers find their own entry by
		''' comparing each slot's thread with the current thread.
		''' </summary>
		Public Shared Threads As New ArrayList(32)
		Public Shared CheckCount As Integer = 0
		Public Shared AllFavesChecked As Boolean = False
		Public Shared Abort As Boolean = False

		Public Shared Sub Start()
			AllFavesChecked = False
			Abort = False
			CheckCount = 0

			SetupThreads()

			Common.Forms.Main.tmrThreadStatus.Enabled = True
			' DoEvents lets pending window messages run between passes, because this loop blocks
			' the thread it was called on.
			Do Until AllFavesChecked OrElse Abort
				CheckFavourites()
				Application.DoEvents()
			Loop

			' One last tick updates the status display with the final state before the timer is
			' switched off.
			Common.Forms.Main.tmrThreadStatus_Tick(Nothing, Nothing)
			Common.Forms.Main.tmrThreadStatus.Enabled = False
		End Sub

		Private Shared Sub CheckFavourites()
			For Each TI As ThreadInfo In Threads
				' A slot's first thread is started here. After it checks its one favourite it ends
				' as Stopped and is replaced by a fresh thread, since a .NET Thread cannot be
				' started twice.
				If TI.Thread.ThreadState = Threading.ThreadState.Unstarted Then
					TI.Thread.Start()
				Else
					Try
						If TI.Thread.ThreadState = Threading.ThreadState.Stopped Then
							TI.Thread = New Threading.Thread(AddressOf Core.Threader.Check)
							TI.Thread.Name = "Link Checker Thread"
							TI.Thread.Priority = Threading.ThreadPriority.BelowNormal
							TI.Thread.Start()
						End If
					Catch ex As Exception
					End Try
				End If
			Next

			'cpu sleep
			Threading.Thread.Sleep(80)
		End Sub

		Private Shared Sub SetupThreads()
			Dim I As Integer
			Threads.Clear()
			Common.Forms.Main.lvwThreads.Items.Clear()

			' Numbers are 1-based for display and Index is 0-based, so 10 threads give rows 1 to
			' 10 with indexes 0 to 9. Threads are created here but started only by
			' CheckFavourites.
			For I = 1 To Common.Settings.Connection.Threads
				Dim NewTI As New ThreadInfo
				Dim Item As New ListViewItem

				NewTI.Thread = New Threading.Thread(AddressOf Core.Threader.Check)
				NewTI.Thread.Name = "Link Checker Thread #" + I.ToString
				NewTI.Thread.Priority = Threading.ThreadPriority.BelowNormal

				Item.Text = I.ToString
				Item.SubItems.Add("")
				Item.SubItems.Add("Idle")
				Common.Forms.Main.lvwThreads.Items.Add(Item)
				NewTI.Index = I - 1
				NewTI.ListItem = Item
				NewTI.Status = "Idle"

				Threads.Add(NewTI)
			Next
		End Sub

		''' <summary>
		''' An empty string means success, and Check reports only non-empty results. Otherwise the
		''' exception text is returned without the "remote server returned an error" prefix, so an
		''' HTTP failure reads as just its status part.
		''' </summary>
		Public Shared Function SendRequest(ByVal URL As String) As String
			Dim FR As WebRequest
			Dim Response As HttpWebResponse

			Try
				FR = WebRequest.Create(URL)
				Response = FR.GetResponse()
			Catch ex As Exception
				Return ex.Message.Replace("The remote server returned an error:", "").Trim
			End Try

			Try
				Dim RS As New StreamReader(Response.GetResponseStream)
				RS.ReadLine()

				RS.Close()
			Catch ex As Exception
				Return ex.Message
			Finally
				' Runs on both paths, so the response is closed even when reading fails.
				Response.Close()
			End Try

			Return ""
		End Function

		''' <summary>
		''' Called from the worker threads; the row is added on the thread that owns the list.
		''' </summary>
		Public Shared Sub AddResult(ByVal Favourite As FavouriteItem, ByVal Result As String)
			If Common.Forms.Main.lvwResults.InvokeRequired Then
				Common.Forms.Main.lvwResults.Invoke(New Action(Of FavouriteItem, String)(AddressOf AddResult), Favourite, Result)
				Return
			End If

			' The row shows the shortcut's file name without its folder or .url extension, then
			' the URL and the result. Tag holds the FavouriteItem itself.
			Dim Item As New ListViewItem(Path.GetFileNameWithoutExtension(Favourite.Filename))

			Item.SubItems.Add(Favourite.URL)
			Item.SubItems.Add(Result)
			Item.Tag = Favourite

			Common.Forms.Main.lvwResults.Items.Add(Item)
			Try
				Item.EnsureVisible()
			Catch ex As Exception
			End Try
		End Sub
	End Class

	Public Class Threader
		''' <summary>
		''' Each run handles at most one favourite and then exits, and CheckFavourites starts a new
		''' thread for the next one. A run that finds every item already assigned sets
		''' AllFavesChecked, which ends Start's loop.
		''' </summary>
		Public Shared Sub Check()
			Dim FilesChecked As Boolean = False
			Dim Result As String
			For Each Favourite As FavouriteItem In Scanner.Favourites
				' Locking the item makes the test and set of Assigned one step, so two workers
				' cannot both claim the same favourite.
				SyncLock Favourite
					If Favourite.Assigned = False Then
						Favourite.Assigned = True
						FilesChecked = True
					End If
				End SyncLock
				If FilesChecked Then
					For Each ThreadItem As ThreadInfo In Checker.Threads
						If ThreadItem.Thread Is Threading.Thread.CurrentThread Then
							ThreadItem.Status = "Checking"
							ThreadItem.URL = Favourite.URL
						End If
					Next

					Result = Checker.SendRequest(Favourite.URL)

					If Result.Length > 0 Then
						Checker.AddResult(Favourite, Result)
					End If

					For Each ThreadItem As ThreadInfo In Checker.Threads
						If ThreadItem.Thread Is Threading.Thread.CurrentThread Then
							ThreadItem.Status = "Done"
							ThreadItem.URL = Favourite.URL
						End If
					Next
					Threading.Interlocked.Increment(Checker.CheckCount)
					Exit For
				End If
			Next
			If FilesChecked = False Then Checker.AllFavesChecked = True
		End Sub
	End Class

	''' <summary>
	''' Per-slot record. The worker thread writes Status and URL, and ListItem is the slot's row in
	''' lvwThreads.
	''' </summary>
	Public Class ThreadInfo
		Public Thread As Threading.Thread
		Public Index As Integer = 0
		Public ListItem As ListViewItem
		Public Status As String = ""
		Public URL As String = "???"
	End Class

	Public Class Scanner
		Public Shared Favourites As New ArrayList(2048)

		''' <summary>
		''' Maximum is Count, e.g. 50 links give 0 to 50, as CheckCount reaches Count once every
		''' link is checked. For an empty list it is left unchanged.
		''' </summary>
		Public Shared Sub UpdateGUI()
			Common.Forms.Main.prgProgress.Value = 0
			Common.Forms.Main.cmdCheck.Enabled = Favourites.Count > 0
			If Favourites.Count > 0 Then
				Common.Forms.Main.prgProgress.Maximum = Favourites.Count
			End If
		End Sub

		''' <summary>
		''' Windows names the favourites folder; where it names none (Mono), it is Favorites in the
		''' user's profile.
		''' </summary>
		Public Shared Function FavouritesFolder() As String
			FavouritesFolder = Environment.GetFolderPath(Environment.SpecialFolder.Favorites)
			If FavouritesFolder.Length = 0 Then FavouritesFolder = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "Favorites")
		End Function

		Public Shared Sub LoadIE()
			Dim Folder As String = BiQubic.IO.Path.AppendBackSlash(FavouritesFolder())
			Dim FoundFavourites As ArrayList
			Dim Favourite As String
			Dim URL As String
			Dim Item As FavouriteItem

			Favourites.Clear()
			Common.Forms.Main.labTotalLinks.Text = "Scanning..."
			FoundFavourites = BiQubic.IO.Path.RecurseDirectory(Folder, "*.url")
			FoundFavourites.Sort()
			For Each Favourite In FoundFavourites
				URL = BiQubic.IO.File.INI.ReadString("InternetShortcut", "URL", "", Favourite)
				If URL.Length > 0 AndAlso URL.ToLower.StartsWith("http://") Then
					Item = New FavouriteItem(Favourite, URL)
					Favourites.Add(Item)
				End If
			Next
			' The pattern groups thousands, so 1234 shows as 1,234 and zero shows as 0.
			Common.Forms.Main.labTotalLinks.Text = Format(Favourites.Count, "###,##0")
		End Sub
	End Class

	Public Class FavouriteItem
		Public Filename As String = ""
		Public URL As String = ""
		''' <summary>
		''' Set once by the worker that claims the item. LoadIE builds new items, so each scan
		''' starts with all of them unassigned.
		''' </summary>
		Public Assigned As Boolean = False

		Public Sub New()

		End Sub

		Public Sub New(ByVal Filename As String)
			Me.Filename = Filename
		End Sub

		Public Sub New(ByVal Filename As String, ByVal URL As String)
			Me.Filename = Filename
			Me.URL = URL
		End Sub
	End Class
End Namespace
