/*
 * Opens a SQL Server connection as soon as the object is constructed and exposes it through
 * SqlConnection. Close and Dispose both close the connection and then dispose it, and the
 * _disposed flag makes Dispose call Close only the first time.
 */
using System;
using System.Data;
using System.Data.SqlClient;

namespace WelroNo.Data.Db.DataSources
{
	/// <summary>
	/// データソースクラス
	/// </summary>
	public class DataSource : IDisposable
	{
		protected bool _disposed = false;
		private SqlConnection _connection = null;

		/// <summary>
		/// コネクションのゲッター
		/// </summary>
		public SqlConnection SqlConnection
		{
			get { return _connection; }
		}

		/// <summary>
		/// コンストラクタ
		/// </summary>
		/// <param name="connectionString">接続文字列</param>
		public DataSource(string connectionString)
		{
			//空文字判定
			if (string.IsNullOrEmpty(connectionString) || string.IsNullOrWhiteSpace(connectionString))
			{
				// Null, empty and whitespace-only strings are all rejected before any connection
				// is created.
				throw new ArgumentException("接続文字列が不正です", "connetionString");
			}
			//コネクション生成
			_connection = new SqlConnection(connectionString);
			//接続
			_connection.Open();
		}

		/// <summary>
		/// 接続を閉じる
		/// </summary>
		public void Close()
		{
			// Both steps are skipped when the connection is already closed, so repeated Close
			// calls do nothing.
			if (this._connection != null
				&& this._connection.State != ConnectionState.Closed)
			{
				this._connection.Close();
				this._connection.Dispose();
			}
		}

		/// <summary>
		/// Dispose
		/// </summary>
		public void Dispose()
		{
			this.Dispose(true);
			GC.SuppressFinalize(this);
		}

		/// <summary>
		/// Dispose
		/// </summary>
		/// <param name="disposing">はいかいいえか</param>
		protected virtual void Dispose(bool disposing)
		{
			// Only the first Dispose runs Close; later calls just set the flag again.
			if (!this._disposed)
			{
				this.Close();
			}

			this._disposed = true;
		}
	}
}
