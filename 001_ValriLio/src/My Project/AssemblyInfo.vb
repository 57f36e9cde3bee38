' The tests in 001_ValriLio/tests drive the program's own modules and forms.
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("ValriLio.Tests")>
