// Stand-in for the section-report library's data fields (namespace GrapeCity.ActiveReports.Data),
// which no registry serves: the current record's values by name, as SectionReport.Run loads them
// from the DataSource or as a FetchData handler sets them.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;

namespace GrapeCity.ActiveReports.Data
{
    public class Field
    {
        public Field(string name) { Name = name; }
        public string Name { get; }
        public object Value { get; set; }
    }

    public class FieldCollection
    {
        readonly Dictionary<string, Field> fields = new Dictionary<string, Field>(StringComparer.OrdinalIgnoreCase);
        /// <summary>The field of that name; a name not yet known is added with no value.</summary>
        public Field this[string name]
        {
            get { if (!fields.TryGetValue(name, out var f)) fields[name] = f = new Field(name); return f; }
        }
        public Field Add(string name) => this[name];
        public bool Contains(string name) => fields.ContainsKey(name);
        public int Count => fields.Count;
        public void Clear() => fields.Clear();

        internal Dictionary<string, object> Snapshot()
        {
            var d = new Dictionary<string, object>(StringComparer.OrdinalIgnoreCase);
            foreach (var f in fields.Values) d[f.Name] = f.Value;
            return d;
        }
        internal void Restore(Dictionary<string, object> values) { foreach (var kv in values) this[kv.Key].Value = kv.Value; }

        /// <summary>Loads a record: a DataRow, DataRowView, dictionary or any object's public properties.</summary>
        internal void Load(object record)
        {
            switch (record)
            {
                case DataRowView v: Load(v.Row); break;
                case DataRow r:
                    foreach (DataColumn c in r.Table.Columns) this[c.ColumnName].Value = r[c];
                    break;
                case System.Collections.IDictionary d:
                    foreach (System.Collections.DictionaryEntry e in d) this[e.Key.ToString()].Value = e.Value;
                    break;
                default:
                    // The engine reads only the bound fields; a property that can't be read here (it throws) stays empty.
                    foreach (PropertyDescriptor p in TypeDescriptor.GetProperties(record))
                        try { this[p.Name].Value = p.GetValue(record); } catch (Exception) { this[p.Name].Value = null; }
                    foreach (var f in record.GetType().GetFields()) this[f.Name].Value = f.GetValue(record);
                    break;
            }
        }

        /// <summary>A field's value, or for "=a + &quot;x&quot; + b" the text of the parts joined.</summary>
        internal object Eval(string dataField)
        {
            if (string.IsNullOrEmpty(dataField)) return null;
            if (!dataField.StartsWith("=")) return fields.TryGetValue(dataField, out var f) ? f.Value : null;
            var s = "";
            foreach (var part in SplitPlus(dataField.Substring(1)))
            {
                var p = part.Trim();
                s += p.StartsWith("\"") ? p.Trim('"') : Convert.ToString(Eval(p));
            }
            return s;
        }

        static IEnumerable<string> SplitPlus(string expr)
        {
            int start = 0; bool quoted = false;
            for (int i = 0; i < expr.Length; i++)
            {
                if (expr[i] == '"') quoted = !quoted;
                else if (expr[i] == '+' && !quoted) { yield return expr.Substring(start, i - start); start = i + 1; }
            }
            yield return expr.Substring(start);
        }
    }
}

namespace GrapeCity.ActiveReports
{
    public class FetchEventArgs : EventArgs
    {
        /// <summary>True when there is no further record; an unbound report's handler sets it False to print one more.</summary>
        public bool EOF { get; set; }
    }
    public delegate void FetchEventHandler(object sender, FetchEventArgs eArgs);
}
