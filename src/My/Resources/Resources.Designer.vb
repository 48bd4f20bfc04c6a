Option Strict On
Option Explicit On

Imports System



Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("PaperDataDiscCreator.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_036_125ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_036_125ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_036_250ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_036_250ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_036_375ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_036_375ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_036_500ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_036_500ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_038_125ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_038_125ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_038_250ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_038_250ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_038_375ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_038_375ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_038_500ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_038_500ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_040_125ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_040_125ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_040_250ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_040_250ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_040_375ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_040_375ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_040_500ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_040_500ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_041_125ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_041_125ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_041_250ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_041_250ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_041_375ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_041_375ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_041_500ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_041_500ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_043_125ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_043_125ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_043_250ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_043_250ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_043_375ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_043_375ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_043_500ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_043_500ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_045_125ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_045_125ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_045_250ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_045_250ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_045_375ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_045_375ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_045_500ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_045_500ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_047_125ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_047_125ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_047_250ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_047_250ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_047_375ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_047_375ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_047_500ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_047_500ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_048_125ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_048_125ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_048_250ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_048_250ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_048_375ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_048_375ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_048_500ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_048_500ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_050_125ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_050_125ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_050_250ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_050_250ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_050_375ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_050_375ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_050_500ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_050_500ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_052_125ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_052_125ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_052_250ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_052_250ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_052_375ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_052_375ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_052_500ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_052_500ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_053_125ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_053_125ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_053_250ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_053_250ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_053_375ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_053_375ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_053_500ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_053_500ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_055_125ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_055_125ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_055_250ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_055_250ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_055_375ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_055_375ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_055_500ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_055_500ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_057_125ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_057_125ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_057_250ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_057_250ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_057_375ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_057_375ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_057_500ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_057_500ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_059_125ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_059_125ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_059_250ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_059_250ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_059_375ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_059_375ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_059_500ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_059_500ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_060_125ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_060_125ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_060_250ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_060_250ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_060_375ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_060_375ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_060_500ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_060_500ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_062_125ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_062_125ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_062_250ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_062_250ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_062_375ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_062_375ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_062_500ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_062_500ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_064_125ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_064_125ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_064_250ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_064_250ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_064_375ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_064_375ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_064_500ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_064_500ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_065_125ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_065_125ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_065_250ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_065_250ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_065_375ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_065_375ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_065_500ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_065_500ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_067_125ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_067_125ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_067_250ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_067_250ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_067_375ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_067_375ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_067_500ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_067_500ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_069_125ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_069_125ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_069_250ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_069_250ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_069_375ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_069_375ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_069_500ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_069_500ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_071_125ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_071_125ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_071_250ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_071_250ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_071_375ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_071_375ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_071_500ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_071_500ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_072_125ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_072_125ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_072_250ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_072_250ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_072_375ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_072_375ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_072_500ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_072_500ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_074_125ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_074_125ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_074_250ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_074_250ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_074_375ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_074_375ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_074_500ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_074_500ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_076_125ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_076_125ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_076_250ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_076_250ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_076_375ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_076_375ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_076_500ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_076_500ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_077_125ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_077_125ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_077_250ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_077_250ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_077_375ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_077_375ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_077_500ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_077_500ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_079_125ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_079_125ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_079_250ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_079_250ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_079_375ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_079_375ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_079_500ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_079_500ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_081_125ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_081_125ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_081_250ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_081_250ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_081_375ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_081_375ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_081_500ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_081_500ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_083_125ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_083_125ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_083_250ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_083_250ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_083_375ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_083_375ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_083_500ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_083_500ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_255_125ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_255_125ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_255_250ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_255_250ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_255_375ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_255_375ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.IO.UnmanagedMemoryStream similar to System.IO.MemoryStream.
        '''</summary>
        Friend ReadOnly Property MIDI_255_500ms() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("MIDI_255_500ms", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PDDC_backimage() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PDDC_backimage", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
