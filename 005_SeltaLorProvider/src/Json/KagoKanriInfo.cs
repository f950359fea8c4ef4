/*
 * One entry of the FaultListResult list, with IDataErrorInfo validation through DataAnnotations
 * and change notification. Error validates the whole object, and the indexer validates one
 * property by name. Only status and comment raise PropertyChanged, and only when the value
 * actually changes. The other properties are plain auto-properties that change silently.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.ComponentModel.DataAnnotations;
using System.Linq;
using System.Runtime.CompilerServices;

namespace SeltaLorProvider.Json
{
    public class KagoKanriInfo : INotifyPropertyChanged, IDataErrorInfo
    {
        public string Error
        {
            get
            {
                var context = new ValidationContext(this, serviceProvider: null, items: null);
                var results = new List<ValidationResult>();
                // On success this returns an empty string, whereas the indexer returns null on
                // success.
                if (Validator.TryValidateObject(this, context, results)) return string.Empty;
                else
                {
                    // All failure messages are joined, one per line.
                    return string.Join(System.Environment.NewLine, results.Select(r => r.ErrorMessage));
                }
            }
        }

        public String this[string columnName]
        {
            get
            {
                var context = new ValidationContext(this) { MemberName = columnName };
                var results = new List<ValidationResult>();
                // Only the attributes of the named property are checked. For example, a comment of
                // 300 characters fails StringLength(255), while "status" always passes. A name
                // that matches no public property makes GetProperty return null, and the GetValue
                // call then throws.
                if (Validator.TryValidateProperty(GetType().GetProperty(columnName).GetValue(this, null),
                        context, results)) return null;
                else
                {
                    // A failed validation leaves at least one result, and only the first message
                    // is returned.
                    return results.First().ErrorMessage;
                }
            }
        }

        public string toriatsukai_nengetsu { get; set; }

        public string teikyo_nengetsu { get; set; }

        public string jigyosho_number { get; set; }

        public string jigyosho_name { get; set; }

        public string tantosha_sei { get; set; }

        public string tantosha_mei { get; set; }

        public string telephone_number { get; set; }

        public string hokensha_number { get; set; }

        public string hokensha_name { get; set; }

        public string hi_hokensha_number { get; set; }

        public string hi_hokensha_name { get; set; }

        public string service_kind { get; set; }

        public int tanisu { get; set; }

        public int? kingaku { get; set; }

        public string jiyu_code { get; set; }

        public string kagomoshitate_jiyu { get; set; }

        public bool seikyutaio { get; set; }

        public event PropertyChangedEventHandler PropertyChanged;

        private RefundStatus backingStatus;
        /// <summary>
        /// 状態を取得もしくは「状態」プロパティの値を設定します。
        /// </summary>
        [DisplayName("ステータス")]
        public RefundStatus status
        {
            get
            {
                return backingStatus;
            }
            set
            {
                // Assigning the current value returns early, so bindings get no redundant
                // notification.
                if (value == backingStatus) return;
                backingStatus = value;
                NotifyPropertyChanged();
            }
        }

        private string backingComment;
        /// <summary>
        /// コメントを取得もしくは「コメント」プロパティの値を設定します。
        /// </summary>
        [StringLength(255)]
        [Display(Name="コメント")]
        public string comment
        {
            get
            {
                return backingComment;
            }
            set
            {
                // String == compares by value, so assigning an equal string held in another
                // instance raises nothing.
                if (value == backingComment) return;
                backingComment = value;
                NotifyPropertyChanged();
            }
        }

        public string change_user_name { get; set; }

        public bool jido_hantei_jisshi_flg { get; set; }

        public int target_table { get; set; }

        public int target_id { get; set; }

        /// <summary>
        /// CallerMemberName fills in "status" or "comment" from the calling setter.
        /// </summary>
        private void NotifyPropertyChanged([CallerMemberName]string propertyName = "")
        {
            // With no subscribers the event is null, so nothing is raised.
            if (PropertyChanged != null) {
                PropertyChanged(this, new PropertyChangedEventArgs(propertyName));
            }
        }
    }
}
