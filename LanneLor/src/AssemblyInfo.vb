' The tests (LanneLor/tests/LanneLor.Tests) reach Module1 and the forms' controls.
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("LanneLor.Tests")>
