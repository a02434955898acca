using System.Runtime.CompilerServices;

// The tests drive Program and ExtractionProcessImpl in their own process (a Mono client cannot
// connect to a named-pipe host).
[assembly: InternalsVisibleTo("ExtractionProcess.Tests")]
[assembly: InternalsVisibleTo("ParentWatch")]
