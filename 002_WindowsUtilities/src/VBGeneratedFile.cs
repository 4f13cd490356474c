using System.Reflection;
using System.Security;
using System.Security.Permissions;

[assembly: AssemblyTitle("Windows Utilities")]
[assembly: AssemblyDescription("For XP Windows 7")]
[assembly: AssemblyCompany("Example Author")]
[assembly: AssemblyProduct("Windows Utilities")]
[assembly: AssemblyCopyright("Example Author")]
[assembly: AssemblyTrademark("")]
[assembly: PermissionSet(SecurityAction.RequestMinimum, Name = "FullTrust")]
[assembly: AssemblyVersion("1.0.3.0")]
