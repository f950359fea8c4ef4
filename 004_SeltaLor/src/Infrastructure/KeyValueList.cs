using System.Collections.Generic;

namespace SeltaLor.Infrastructure
{
    /// <summary>
    /// 1つのキーに対して複数の値を持つ辞書を表します。
    /// </summary>
    /// <typeparam name="TKey">辞書のキーの型。</typeparam>
    /// <typeparam name="TValue">辞書の値の型。</typeparam>
    public class KeyValueList<TKey, TValue> : Dictionary<TKey, List<TValue>>
    {
        /// <summary>
        /// 指定したキーと値を辞書に追加します。
        /// </summary>
        /// <param name="key">追加する要素のキー。</param>
        /// <param name="value">追加する要素の値。</param>
        public void Add(TKey key, TValue value)
        {
            // The first value for a key creates its list, and later values, duplicates included,
            // are appended in insertion order.
            List<TValue> values;
            if (!TryGetValue(key, out values)) {
                this[key] = values = new List<TValue>();
            }
            values.Add(value);
        }
    }
}
