/*
 * Takes a snapshot, in the constructor, of facts about an assembly's file, the runtime, the host
 * machine, the current user and managed heap size. Each string property falls back to an empty
 * string when its source is null, and nothing in this class refreshes the values after
 * construction.
 */
using System;
using System.Diagnostics;
using System.Reflection;

namespace SeltaLor.Infrastructure
{
	class SystemInfo
	{
		public SystemInfo(Assembly assembly)
		{
			var fvi = FileVersionInfo.GetVersionInfo(assembly.Location);
			var fi = new System.IO.FileInfo(fvi.FileName);

			this.AssemblyVersion = assembly.GetName().Version;
			this.DotNETVersion = Environment.Version.ToString() ?? string.Empty;
			this.FileCreationTime = fi.CreationTime;
			this.FileLastWriteTime = fi.LastWriteTime;
			this.FileName = fvi.FileName ?? string.Empty;
			this.FileVersion = fvi.FileVersion ?? string.Empty;
			this.HostName = System.Net.Dns.GetHostName() ?? string.Empty;
			this.IsDebug = IsAssemblyDebugBuild(assembly);
			this.Language = fvi.Language ?? string.Empty;
			this.MachineName = Environment.MachineName ?? string.Empty;
			this.OSVersion = Environment.OSVersion.VersionString ?? string.Empty;
			// Passing false reports the bytes currently allocated on the managed heap without
			// forcing a collection first, so the figure is approximate.
			this.ProcessMemory = GC.GetTotalMemory(false);
			this.UserName = Environment.UserName ?? string.Empty;
		}

		public Version AssemblyVersion { get; protected set; }

		public string DotNETVersion { get; protected set; }

		public DateTime FileCreationTime { get; protected set; }

		public DateTime FileLastWriteTime { get; protected set; }

		public string FileName { get; protected set; }

		public string FileVersion { get; protected set; }

		public string HostName { get; protected set; }

		public bool IsDebug { get; protected set; }

		public string Language { get; protected set; }

		public string MachineName { get; protected set; }

		public string OSVersion { get; protected set; }

		public long ProcessMemory { get; protected set; }

		public string UserName { get; protected set; }

		/// <summary>
		/// Treats the assembly as a debug build when its DebuggableAttribute has JIT tracking
		/// enabled; an assembly with no such attribute counts as a release build.
		/// </summary>
		static bool IsAssemblyDebugBuild(Assembly assembly)
		{
			foreach (var att in assembly.GetCustomAttributes(false))
			{
				if (att is DebuggableAttribute debugAtt)
				{
					return debugAtt.IsJITTrackingEnabled;
				}
			}
			return false;
		}
	}
}
