' The tests call the import modules, which are Friend.
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("WindowsApplication1.Tests")>
