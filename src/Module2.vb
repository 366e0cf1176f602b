''' <summary>
''' Holds program-wide state as Shared fields: a fixed array of object records, project and
''' load/save details, per-platform emulator settings and the current edit selection. Every part of
''' the program reads and writes these same copies without creating an instance.
''' </summary>
Module Module2
    Public Class GlobalVariables
        ''' <summary>
        ''' VB array bounds are inclusive, so this holds 121 records, indices 0 through 120.
        ''' </summary>
        Public Shared objects(120) As Object_structure
        Public Shared Project_Name As String
        Public Shared loading As Boolean
        Public Shared load_filename As String
        Public Shared saving As Boolean
        Public Shared loaded_proj_data As String
        Public Shared c64_emulator As String
        Public Shared c128_emulator As String
        Public Shared cplus4_emulator As String
        Public Shared apple_emulator As String
        Public Shared atari_emulator As String
        Public Shared edit_index As Integer
        Public Shared edit_objtype As String
        Public Shared viewctr As Integer
        Public Shared callback_function As String
        Public Shared weegui As Boolean
        ''' <summary>
        ''' A value type, so editing a copy taken from the array leaves the stored element
        ''' unchanged.
        ''' </summary>
        Public Structure Object_structure
            Public x As Integer
            Public y As Integer
            Public width As Integer
            Public height As Integer
            Public color As Integer
            Public state As Integer
            Public caption As String
            Public data As String
            Public type As String
            Public window As String
            Public callback As String
            Public def_quit As Boolean
        End Structure
    End Class
End Module
