' Finds external application launchers once, in the shared constructor, before the class is first
' used. It loads every file in the ExtLaunch folder under the startup path that matches
' CConst.EXTLAUNCH_DLL_NAME and exposes the instances through LauncherList. A missing folder
' therefore surfaces as a type initialization failure on first access. Each DLL contributes at
' most one launcher, and DLLs that fail to load or hold no matching type are dropped.
Option Strict On
Option Explicit On
Option Compare Binary

Imports System
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Reflection

Imports DRADEVIO.bt.psa.v3.ExternalAppInterface.InterfaceDefine
Imports DRADEVIO.bt.psa.v4.Core.Library

Namespace Core.Library.ExternalIF2

Public Class CExternalLauncherLoader

    Private Const LOAD_FOLDER As String = "ExtLaunch"
    Private Shared m_Launcher As IExternalAppLauncher()

    '静的コンストラクタ
    Shared Sub New()
        Dim strTargetPath As String = Application.StartupPath & "\" & LOAD_FOLDER & "\"
        If Not Directory.Exists(strTargetPath) Then
            Throw New ApplicationException("Path not found")
        End If

        Dim dllList As String()
        dllList = Directory.GetFiles(strTargetPath, CConst.EXTLAUNCH_DLL_NAME)
        Dim loadedLauncherList As IExternalAppLauncher
        Dim arList As New ArrayList
        For Each dllFile As String In dllList
            loadedLauncherList = LoadLauncherDll(dllFile)
            If Not loadedLauncherList Is Nothing Then
                arList.Add(loadedLauncherList)
            End If
        Next

        '読み込んだ起動クラスのインスタンスをコピー
        ReDim m_Launcher(arList.Count - 1)
        ' When nothing loads, the ReDim to -1 leaves an empty array rather than Nothing.
        For i As Integer = 0 To m_Launcher.Length - 1
            m_Launcher(i) = CType(arList.Item(i), IExternalAppLauncher)
        Next

    End Sub
    Private Shared Function LoadLauncherDll(ByVal _FullPath As String) As IExternalAppLauncher

        Dim _assembly As [Assembly]

        Try

            _assembly = [Assembly].LoadFrom(_FullPath)

            ' Returns the first public, concrete class implementing IExternalAppLauncher, created
            ' through its parameterless constructor; any load, type or construction error yields
            ' Nothing.
            For Each _type As Type In _assembly.GetTypes()
                If _type.IsClass = True AndAlso _type.IsPublic AndAlso _type.IsAbstract = False Then
                    If Not _type.BaseType Is Nothing AndAlso _
                        Not _type.GetInterface("DRADEVIO.bt.psa.v3.ExternalAppInterface.InterfaceDefine.IExternalAppLauncher") Is Nothing Then
                        Dim launcher As IExternalAppLauncher = _
                        CType(_assembly.CreateInstance(_type.FullName), IExternalAppLauncher)
                        Return launcher
                    End If
                End If
            Next

            Return Nothing

        Catch ex As Exception
            Return Nothing
        Finally
            _assembly = Nothing
        End Try


    End Function

    Public Shared ReadOnly Property LauncherList() As IExternalAppLauncher()
        Get
            Return m_Launcher
        End Get
    End Property

End Class

End Namespace
