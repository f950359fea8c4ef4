/*
 * Defines four ObservableCollection subclasses that fill themselves with fixed choices in their
 * constructors, giving bindable lists of order kinds, area grades, a single office entry and the
 * Japanese prefectures. Every construction creates new item objects, so separate instances never
 * share entries. Because the items are added before any handler can subscribe, no
 * CollectionChanged notification reaches listeners during setup. The order of the Add calls fixes
 * each item's index. Three of the lists begin with a "please select" placeholder at index 0, so
 * their real choices start at index 1.
 */
using WelroNo.Data.Form;
using System.Collections.ObjectModel;

namespace WelroNo.Models
{
    /// <summary>
    /// Three entries: the placeholder at index 0, a migration entry at index 1 and a
    /// new-application entry at index 2. Inserting an item shifts every later index.
    /// </summary>
    public class OrderClassList: ObservableCollection<OrderClass>
    {
        public OrderClassList()
        {
            this.Add(new OrderClass()
            {
                Name = "選択してください"
            });
            this.Add(new OrderClass()
            {
                Name = "「でんそう君」より移行"
            });
            this.Add(new OrderClass()
            {
                Name = "新規申込"
            });
        }
    }
    
    /// <summary>
    /// Nine entries: the placeholder at index 0, then 1級地 through 7級地 at indexes 1 to 7, so each
    /// grade's index equals its grade number, and その他 at index 8.
    /// </summary>
    public class AreaClassList : ObservableCollection<AreaClass>
    {
        public AreaClassList()
        {
            this.Add(new AreaClass()
            {
                Name = "選択してください"
            });
            // Grade 1 lands at index 1 because the placeholder precedes it.
            this.Add(new AreaClass()
            {
                Name = "1級地"
            });
            this.Add(new AreaClass()
            {
                Name = "2級地"
            });
            this.Add(new AreaClass()
            {
                Name = "3級地"
            });
            this.Add(new AreaClass()
            {
                Name = "4級地"
            });
            this.Add(new AreaClass()
            {
                Name = "5級地"
            });
            this.Add(new AreaClass()
            {
                Name = "6級地"
            });
            this.Add(new AreaClass()
            {
                Name = "7級地"
            });
            // Catch-all entry placed after grade 7, at index 8. It carries no grade number of its
            // own.
            this.Add(new AreaClass()
            {
                Name = "その他"
            });
        }
    }

    /// <summary>
    /// Holds one Office whose Title is set and whose other members keep their defaults. Unlike the
    /// other three lists, it has no placeholder.
    /// </summary>
    public class OfficeList : ObservableCollection<Office>
    {
        public OfficeList()
        {
            this.Add(new Office()
            {
                Title = "事業所"
            });
        }
    }

    /// <summary>
    /// Forty-eight entries: the placeholder at index 0, then the 47 prefectures from 北海道 to 沖縄県.
    /// Each prefecture's index is its 1-based position among the prefectures; for example, 東京都 is
    /// the thirteenth prefecture added and sits at index 13.
    /// </summary>
    public class PrefectureList : ObservableCollection<Prefecture>
    {
        public PrefectureList()
        {
            // Same placeholder wording as OrderClassList and AreaClassList. It is a Prefecture
            // like the real entries, so code reading the selection must tell it apart by index or
            // name.
            this.Add(new Prefecture()
            {
                Name = "選択してください"
            });
            this.Add(new Prefecture()
            {
                Name = "北海道"
            });
            this.Add(new Prefecture()
            {
                Name = "青森県"
            });
            this.Add(new Prefecture()
            {
                Name = "岩手県"
            });
            this.Add(new Prefecture()
            {
                Name = "宮城県"
            });
            this.Add(new Prefecture()
            {
                Name = "秋田県"
            });
            this.Add(new Prefecture()
            {
                Name = "山形県"
            });
            this.Add(new Prefecture()
            {
                Name = "福島県"
            });
            this.Add(new Prefecture()
            {
                Name = "茨城県"
            });
            this.Add(new Prefecture()
            {
                Name = "栃木県"
            });
            this.Add(new Prefecture()
            {
                Name = "群馬県"
            });
            this.Add(new Prefecture()
            {
                Name = "埼玉県"
            });
            this.Add(new Prefecture()
            {
                Name = "千葉県"
            });
            this.Add(new Prefecture()
            {
                Name = "東京都"
            });
            this.Add(new Prefecture()
            {
                Name = "神奈川県"
            });
            this.Add(new Prefecture()
            {
                Name = "新潟県"
            });
            this.Add(new Prefecture()
            {
                Name = "富山県"
            });
            this.Add(new Prefecture()
            {
                Name = "石川県"
            });
            this.Add(new Prefecture()
            {
                Name = "福井県"
            });
            this.Add(new Prefecture()
            {
                Name = "山梨県"
            });
            this.Add(new Prefecture()
            {
                Name = "長野県"
            });
            this.Add(new Prefecture()
            {
                Name = "岐阜県"
            });
            this.Add(new Prefecture()
            {
                Name = "静岡県"
            });
            this.Add(new Prefecture()
            {
                Name = "愛知県"
            });
            this.Add(new Prefecture()
            {
                Name = "三重県"
            });
            this.Add(new Prefecture()
            {
                Name = "滋賀県"
            });
            this.Add(new Prefecture()
            {
                Name = "京都府"
            });
            this.Add(new Prefecture()
            {
                Name = "大阪府"
            });
            this.Add(new Prefecture()
            {
                Name = "兵庫県"
            });
            this.Add(new Prefecture()
            {
                Name = "奈良県"
            });
            this.Add(new Prefecture()
            {
                Name = "和歌山県"
            });
            this.Add(new Prefecture()
            {
                Name = "鳥取県"
            });
            this.Add(new Prefecture()
            {
                Name = "島根県"
            });
            this.Add(new Prefecture()
            {
                Name = "岡山県"
            });
            this.Add(new Prefecture()
            {
                Name = "広島県"
            });
            this.Add(new Prefecture()
            {
                Name = "山口県"
            });
            this.Add(new Prefecture()
            {
                Name = "徳島県"
            });
            this.Add(new Prefecture()
            {
                Name = "香川県"
            });
            this.Add(new Prefecture()
            {
                Name = "愛媛県"
            });
            this.Add(new Prefecture()
            {
                Name = "高知県"
            });
            this.Add(new Prefecture()
            {
                Name = "福岡県"
            });
            this.Add(new Prefecture()
            {
                Name = "佐賀県"
            });
            this.Add(new Prefecture()
            {
                Name = "長崎県"
            });
            this.Add(new Prefecture()
            {
                Name = "熊本県"
            });
            this.Add(new Prefecture()
            {
                Name = "大分県"
            });
            this.Add(new Prefecture()
            {
                Name = "宮崎県"
            });
            this.Add(new Prefecture()
            {
                Name = "鹿児島県"
            });
            // Last entry, at index 47 (Count - 1).
            this.Add(new Prefecture()
            {
                Name = "沖縄県"
            });
        }
    }
}
