' Writes System.Threading.Tasks.Extensions 4.2.0.1, a facade that forwards the ValueTask types to mscorlib, where Mono has them.
Imports System.Reflection
Imports System.Reflection.Metadata
Imports System.Reflection.Metadata.Ecma335
Imports System.Reflection.PortableExecutable

Module Program
    Sub Main(args As String())
        Dim md As New MetadataBuilder()
        ' The module row names the output file and uses a fixed GUID, so every run writes the same
        ' module identity.
        md.AddModule(0, md.GetOrAddString("System.Threading.Tasks.Extensions.dll"), md.GetOrAddGuid(New Guid("6f1b6c1e-57a4-4a8e-9d0e-3a2f0c9f4a11")), Nothing, Nothing)
        ' The assembly is declared with no culture and no public key, so the facade is unsigned.
        md.AddAssembly(md.GetOrAddString("System.Threading.Tasks.Extensions"), New Version(4, 2, 0, 1), Nothing, Nothing, 0, AssemblyHashAlgorithm.Sha1)
        ' Every forwarder below resolves through this mscorlib reference, which carries an 8-byte
        ' public key token.
        Dim mscorlib = md.AddAssemblyReference(md.GetOrAddString("mscorlib"), New Version(4, 0, 0, 0), Nothing,
                                               md.GetOrAddBlob(New Byte() {&HB7, &H7A, &H5C, &H56, &H19, &H34, &HE0, &H89}), 0, Nothing)
        ' The global <Module> type must be the first TypeDef row; its field and method lists start
        ' at row 1 even though none are defined.
        md.AddTypeDefinition(0, Nothing, md.GetOrAddString("<Module>"), Nothing, MetadataTokens.FieldDefinitionHandle(1), MetadataTokens.MethodDefinitionHandle(1))
        For Each name In {"System.Threading.Tasks.ValueTask", "System.Threading.Tasks.ValueTask`1",
                          "System.Threading.Tasks.Sources.IValueTaskSource", "System.Threading.Tasks.Sources.IValueTaskSource`1",
                          "System.Threading.Tasks.Sources.ValueTaskSourceStatus", "System.Threading.Tasks.Sources.ValueTaskSourceOnCompletedFlags",
                          "System.Runtime.CompilerServices.AsyncMethodBuilderAttribute",
                          "System.Runtime.CompilerServices.AsyncValueTaskMethodBuilder", "System.Runtime.CompilerServices.AsyncValueTaskMethodBuilder`1",
                          "System.Runtime.CompilerServices.ConfiguredValueTaskAwaitable", "System.Runtime.CompilerServices.ConfiguredValueTaskAwaitable`1",
                          "System.Runtime.CompilerServices.ValueTaskAwaiter", "System.Runtime.CompilerServices.ValueTaskAwaiter`1"}
            ' Splitting at the last dot keeps the arity suffix in the name:
            ' "System.Threading.Tasks.ValueTask`1" gives namespace "System.Threading.Tasks" and
            ' name "ValueTask`1".
            Dim dot = name.LastIndexOf("."c)
            md.AddExportedType(CType(&H200000, TypeAttributes), md.GetOrAddString(name.Substring(0, dot)), md.GetOrAddString(name.Substring(dot + 1)), mscorlib, 0)
        Next
        Dim image As New BlobBuilder()
        ' The image contains metadata only, with an empty IL stream and no entry point.
        Call New ManagedPEBuilder(PEHeaderBuilder.CreateLibraryHeader(), New MetadataRootBuilder(md), New BlobBuilder()).Serialize(image)
        ' With no argument, args(0) throws and no file is written.
        IO.File.WriteAllBytes(args(0), image.ToArray())
    End Sub
End Module
