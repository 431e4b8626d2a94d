' Builds a list of user-visible strings and checks it against a .resx resource file.
' ExtractAllControlsAndMessages creates an instance of every Form subclass in the running assembly
' and collects control, tab page, menu and context-menu texts. It then scans .vb source files with
' regexes for message-box arguments and Title assignments, normalizes the combined strings and
' writes them one per line. CompareFiles reads that file back, loads the resx data names with
' matching normalization, and reports the extracted keys that have no resx entry. The two public
' methods share no state; the intermediate file links them.
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports System.Text.RegularExpressions
Imports System.Xml
Imports System.Collections.Generic
Imports System.Linq

Public Class Cls_Reconcile_Missing_Translation

    ' Combined Extraction Method for Control Texts and Messages
    Public Shared Sub ExtractAllControlsAndMessages(ByVal sourceDirectory As String, ByVal outputPath As String)
        Dim controlData As New List(Of String)()
        Dim messageData As New List(Of String)()

        ' Extract control texts and messages
        ExtractControlTexts(controlData)
        ExtractMessagesAndTitles(messageData, sourceDirectory)

        ' Combine data from both lists, apply normalization, and add to the output list
        Dim combinedData As List(Of String) = controlData.Union(messageData).Select(Function(text) NormalizeKey(text)).ToList()

        ' Write combined data to the output file
        File.WriteAllLines(outputPath, combinedData)
        MessageBox.Show($"Extraction complete. Data saved to: {outputPath}")
    End Sub

    ''' <summary>
    ''' Uppercases the text and strips every space, so " Open File " becomes "OPENFILE".
    ''' LoadResourceKeysFromResx applies the same uppercase and space removal so that keys compare
    ''' equal.
    ''' </summary>
    Private Shared Function NormalizeKey(ByVal text As String) As String
        Return text.ToUpper().Replace(" ", "").Trim()
    End Function


    ' Extracts Control Texts from Forms
    Private Shared Sub ExtractControlTexts(ByVal controlData As List(Of String))
        Dim assembly = Reflection.Assembly.GetExecutingAssembly()
        Dim types = assembly.GetTypes()

        For Each Type In types
            If Type.IsSubclassOf(GetType(Form)) Then
                ' Builds a live instance of each form only to read its control tree; it is
                ' disposed once the walk below finishes.
                Dim formInstance = CType(Activator.CreateInstance(Type), Form)
                ' A stack of control collections drives an iterative depth-first walk, so deeply
                ' nested containers need no recursion.
                Dim controlQueue As New Stack(Of Control.ControlCollection)
                controlQueue.Push(formInstance.Controls)

                While controlQueue.Count > 0
                    Dim controls = controlQueue.Pop()
                    For Each ctrl As Control In controls
                        If Not String.IsNullOrEmpty(ctrl.Text) Then
                            controlData.Add(ctrl.Text)
                        End If

                        ' Page captions are read here, and each page's own controls are queued for
                        ' the walk.
                        If TypeOf ctrl Is TabControl Then
                            For Each page As TabPage In DirectCast(ctrl, TabControl).TabPages
                                If Not String.IsNullOrEmpty(page.Text) Then
                                    controlData.Add(page.Text)
                                End If
                                controlQueue.Push(page.Controls)
                            Next
                        End If

                        ' Only top-level menu items and their direct drop-down items are read;
                        ' deeper submenus are not visited.
                        If TypeOf ctrl Is MenuStrip Then
                            ProcessMenuItems(DirectCast(ctrl, MenuStrip), controlData)
                        End If

                        ' A context menu attached to any visited control adds its first-level item
                        ' texts.
                        If ctrl.ContextMenuStrip IsNot Nothing Then
                            ProcessContextMenuItems(ctrl.ContextMenuStrip, controlData)
                        End If

                        If ctrl.HasChildren Then
                            controlQueue.Push(ctrl.Controls)
                        End If
                    Next
                End While
                formInstance.Dispose()
            End If
        Next
    End Sub

    Private Shared Sub ProcessMenuItems(ByVal mainMenu As MenuStrip, ByVal controlData As List(Of String))
        For Each item As ToolStripItem In mainMenu.Items
            If TypeOf item Is ToolStripMenuItem Then
                controlData.Add(item.Text)
                For Each subItem As ToolStripItem In DirectCast(item, ToolStripMenuItem).DropDownItems
                    If TypeOf subItem Is ToolStripMenuItem Then
                        controlData.Add(subItem.Text)
                    End If
                Next
            End If
        Next
    End Sub

    Private Shared Sub ProcessContextMenuItems(ByVal contextMenu As ContextMenuStrip, ByVal controlData As List(Of String))
        For Each item As ToolStripItem In contextMenu.Items
            If TypeOf item Is ToolStripMenuItem Then
                controlData.Add(item.Text)
            End If
        Next
    End Sub

    ' Extracts Messages and Titles from Source Code
    Private Shared Sub ExtractMessagesAndTitles(ByVal extractedMessages As List(Of String), ByVal sourceDirectory As String)
        Dim allFiles = Directory.GetFiles(sourceDirectory, "*.vb", SearchOption.AllDirectories)

        ' Group 2 captures the first argument, either a bare identifier or a quoted literal; group
        ' 3 holds the literal without its quotes. So MsgBox("Saved") yields Saved, and
        ' MsgBox(msgText) yields msgText.
        Dim msgBoxPattern As String = "(MsgBox|Cls_Other_Functions\.LocalizedMsgBox)\(\s*(\w+|""([^""]*)"")"
        ' Captures the literal in assignments like Title = "Warning"; the word boundary excludes
        ' names such as SubTitle.
        Dim titlePattern As String = "\bTitle\s*=\s*""([^""]*)"""

        For Each filePath In allFiles
            Dim fileContent As String = File.ReadAllText(filePath)

            For Each foundMatch As Match In Regex.Matches(fileContent, msgBoxPattern)
                ' Falls back to group 2 when the argument is an identifier, so the variable name
                ' is recorded as if it were text.
                Dim messageText As String = If(foundMatch.Groups(3).Success, foundMatch.Groups(3).Value, foundMatch.Groups(2).Value)
                extractedMessages.Add(messageText)
            Next

            For Each foundMatch As Match In Regex.Matches(fileContent, titlePattern)
                extractedMessages.Add(foundMatch.Groups(1).Value)
            Next
        Next
    End Sub


    ' Compares Resource File Keys with Extracted Data
    Public Shared Sub CompareFiles(ByVal resourcePath As String, ByVal extractedFilePath As String, ByVal reportPath As String)
        Dim resourceKeys As HashSet(Of String) = LoadResourceKeysFromResx(resourcePath)
        ' Lines are compared exactly as stored, so the extracted file must already be normalized
        ' the way resx keys are.
        Dim extractedKeys As New HashSet(Of String)(File.ReadAllLines(extractedFilePath))

        ' Calculate keys missing from the resource file
        Dim missingKeysFromResx As List(Of String) = extractedKeys.Except(resourceKeys).ToList()
        Dim extraKeysInResx As List(Of String) = resourceKeys.Except(extractedKeys).ToList()

        ' Write the results to the report file
        Using writer As New StreamWriter(reportPath)
            writer.WriteLine("MISSING KEYS NOT IN THE RESOURCE FILE:")
            For Each key As String In missingKeysFromResx
                writer.WriteLine(key)
            Next
        End Using

        MessageBox.Show($"Comparison complete. Report saved to: {reportPath}")
    End Sub

    ' Returns a HashSet of keys directly from the resource file
    Private Shared Function LoadResourceKeysFromResx(ByVal resourcePath As String) As HashSet(Of String)
        Dim resourceKeys As New HashSet(Of String)

        ' Reads the resx forward-only; the name attribute of every data element becomes a key,
        ' whatever type of value it holds.
        Using reader As XmlReader = XmlReader.Create(resourcePath)
            While reader.Read()
                If reader.NodeType = XmlNodeType.Element AndAlso reader.Name = "data" Then
                    Dim key As String = reader.GetAttribute("name")
                    If Not String.IsNullOrEmpty(key) Then
                        ' Uppercases and removes spaces like NormalizeKey, but without the final
                        ' Trim.
                        resourceKeys.Add(key.ToUpper().Replace(" ", "")) ' Normalize key here
                    End If
                End If
            End While
        End Using

        Return resourceKeys
    End Function


End Class
