using System.Runtime.CompilerServices;

[assembly: InternalsVisibleTo("ServiceConfiguration.Tests")]
