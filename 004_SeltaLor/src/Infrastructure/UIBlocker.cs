/*
 * Disables a control and shows the wait cursor until Dispose restores both and runs the optional
 * end action. All UI work goes through the control's Dispatcher, so a blocker can be created and
 * disposed off the UI thread.
 */
using System;
using System.Windows.Controls;
using System.Windows.Input;

namespace SeltaLor.Infrastructure
{
	/// <summary>
	/// 画面のロックを行う IDisposable
	/// </summary>
	public class UIBlocker : IDisposable
	{
		readonly Control control;
		readonly bool originalEnabled;
		readonly Cursor originalCursor;
		readonly Action endAction;

		bool isDisposed;

		public UIBlocker(Control control)
			: this(control, null, null)
		{
		}

		public UIBlocker(Control control, Action startAction, Action endAction)
		{
			this.control = control;
			// Capturing the previous state lets nested blockers restore what was there instead of
			// forcing the control enabled.
			this.originalEnabled = control.Dispatcher.Invoke(() => control.IsEnabled);
			this.originalCursor = control.Dispatcher.Invoke(() => Mouse.OverrideCursor);
			this.endAction = endAction;

			this.control.Dispatcher.Invoke(() =>
			{
				if (startAction != null)
				{
				   startAction();
				}
				control.IsEnabled = false;
				Mouse.OverrideCursor = Cursors.Wait;
			});
		}

		public void Dispose()
		{
			// Repeat Dispose calls do nothing, so endAction runs at most once.
			if (this.isDisposed)
				return;

			this.isDisposed = true;
			control.Dispatcher.Invoke(() =>
			{
				Mouse.OverrideCursor = this.originalCursor;
				control.IsEnabled = this.originalEnabled;
				if (endAction != null)
				{
					endAction();
				}
			});
		}
	}
}
