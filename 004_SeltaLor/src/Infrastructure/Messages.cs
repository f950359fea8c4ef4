/*
 * Builds display messages whose wording lives in a MessageFormat attribute on each message method
 * rather than in the method's body. Each message method passes its arguments to GetText, which
 * looks one stack frame up to find the message method that called it, reads that method's
 * attribute and fills the format with string.Format. GetFormat instead takes a lambda such as x =>
 * Messages.Validation.Invalid(x), reads the called method from the expression tree without running
 * it, and returns the unfilled format. Both paths need the attribute on the target method; without
 * it, reading Format fails with a null reference.
 */
using System;
using System.Reflection;
using System.Windows;

namespace SeltaLor.Infrastructure
{
	static class Messages
	{
		/// <summary>
		/// NoInlining here and on every message method keeps the stack frames real: if GetText were
		/// inlined into a message method, or a message method into its own caller, StackFrame(1)
		/// would land on some other method and find no attribute.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
		static string GetText(params object[] args)
		{
			var method = new System.Diagnostics.StackFrame(1).GetMethod();
			var attribute = (MessageFormatAttribute)Attribute.GetCustomAttribute(method, typeof(MessageFormatAttribute), false);
			// Example: Validation.Cannot("削除", "ファイル") fills "{0}できない{1}です。" to give
			// "削除できないファイルです。".
			return string.Format(attribute.Format, args);
		}

		public static string GetFormat(System.Linq.Expressions.Expression<Func<string, string>> getTextExpression)
		{
			var methodInfo = GetMethodInfo(getTextExpression);
			return GetFormat(methodInfo);
		}

		public static string GetFormat<TParam1>(System.Linq.Expressions.Expression<Func<string, TParam1, string>> getTextExpression)
		{
			var methodInfo = GetMethodInfo(getTextExpression);
			return GetFormat(methodInfo);
		}

		public static string GetFormat<TParam1, TParam2>(System.Linq.Expressions.Expression<Func<string, TParam1, TParam2, string>> getTextExpression)
		{
			var methodInfo = GetMethodInfo(getTextExpression);
			return GetFormat(methodInfo);
		}

		static string GetFormat(System.Reflection.MethodInfo methodInfo)
		{
			var attribute = methodInfo.GetCustomAttribute<MessageFormatAttribute>();
			return attribute.Format;
		}

		static System.Reflection.MethodInfo GetMethodInfo(System.Linq.Expressions.LambdaExpression expression)
		{
			// Only a body that is itself a method call is accepted; a lambda whose body is a
			// conversion or any other expression around the call gets an ArgumentException.
			if (!(expression.Body is System.Linq.Expressions.MethodCallExpression methodCallExpression))
			{
				throw new ArgumentException("Expression が不正です。Expression にはメソッド呼び出しのみを含めてください。");
			}

			return methodCallExpression.Method;
		}

		public static class Action
		{
			[MessageFormat("{0}してよろしいですか？")]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
			public static string Confirm(string target) => GetText(target);

			[MessageFormat("再試行しますか？")]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
			public static string ConfirmRetry() => GetText();

			[MessageFormat("{0}が完了しました。")]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
			public static string Completed(string target) => GetText(target);

			[MessageFormat("{0}できませんでした。")]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
			public static string CouldNot(string target) => GetText(target);
		}

		public static class Validation
		{
			[MessageFormat("{0}が正しくありません。")]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
			public static string Invalid(string target) => GetText(target);

			[MessageFormat("{0}が指定されていません。")]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
			public static string Required(string target) => GetText(target);

			[MessageFormat("{0}がありません。")]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
			public static string NotExists(string target) => GetText(target);

			[MessageFormat("{0}が1件もありません。")]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
			public static string NotAny(string target) => GetText(target);

			[MessageFormat("変更されていません。")]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
			public static string NotModified() => GetText();

			[MessageFormat("『{0}』はすでに選択されています。")]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
			public static string AlreadySelected(string target) => GetText(target);

			[MessageFormat("{0}できない{1}です。")]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)]
			public static string Cannot(string action, string target) => GetText(action, target);
		}
	}
}
