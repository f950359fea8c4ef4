using System.Runtime.CompilerServices;

[assembly: InternalsVisibleTo("004_SeltaLor.Tests")]
