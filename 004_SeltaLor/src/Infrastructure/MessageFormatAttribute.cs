/*
 * Attaches one format string to a method so that Messages can read it back by reflection and build
 * or return that method's text.
 */
using System;

namespace SeltaLor.Infrastructure
{
	/// <summary>
	/// メソッドに関連づけられた表示メッセージを取得できることを表す属性
	/// </summary>
	[AttributeUsage(AttributeTargets.Method, AllowMultiple = false, Inherited = false)]
	sealed class MessageFormatAttribute : Attribute
	{
		string format;
		public string Format => format;

		public MessageFormatAttribute(string format)
		{
			this.format = format;
		}
	}
}
