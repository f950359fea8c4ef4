/*
 * Finds resource keys and compiled XAML paths. A key lookup searches the application's merged
 * resource dictionaries for a given instance. Path lookups read the assembly's WPF resource
 * container through a ResourceReader and take its entry names. The XAML path list is built from
 * the full path list by keeping compiled ".baml" entries and renaming them to ".xaml".
 */
using System.Collections;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Resources;
using System.Windows;

namespace SeltaLor.Infrastructure
{
    /// <summary>
    /// リソースのユーティリティクラス。
    /// </summary>
    public static class ResourceUtility
    {
        /// <summary>
        /// アプリケーションのリソースから指定したリソースのキー名を取得します。
        /// </summary>
        /// <param name="resourceItem">キー名を取得するリソース。</param>
        /// <returns>
        /// 指定したリソースのキー名。見つからなかった場合は<see langword="null"/>。
        /// </returns>
        public static string FindNameFromResource(object resourceItem)
        {
            // Only the merged dictionaries are searched, in order, and the first match wins. Keys
            // defined directly in Application.Current.Resources are not examined.
            foreach (var resDict in Application.Current.Resources.MergedDictionaries) {
                var name = FindNameFromResource(resDict, resourceItem);
                if (name != null) {
                    return name;
                }
            }
            return null;
        }

        /// <summary>
        /// 指定したディクショナリから指定したリソースのキー名を取得します。
        /// </summary>
        /// <param name="dictionary">リソースを取得する対象ディクショナリ。</param>
        /// <param name="resourceItem">キー名を取得するリソース。</param>
        /// <returns>
        /// 指定したリソースのキー名。見つからなかった場合は<see langword="null"/>。
        /// </returns>
        public static string FindNameFromResource(
            ResourceDictionary dictionary, object resourceItem)
        {
            foreach (var key in dictionary.Keys) {
                // Both sides are typed as object, so == compares references. Only the very same
                // instance matches, not an equal value.
                if (dictionary[key] == resourceItem) {
                    return key.ToString();
                }
            }
            return null;
        }

        /// <summary>
        /// 指定したアセンブリのリソースの中にあるUserControlのコードビハインドや
        /// 自動生成ファイルなどを除いたxamlファイルのパスをすべてを取得します。
        /// </summary>
        /// <param name="assembly">対象のアセンブリ。</param>
        /// <returns>取得したxamlファイルのパスすべて。</returns>
        public static string[] GetResourceXamlPaths(Assembly assembly)
        {
            // Compiled XAML is stored as ".baml" entries, so this maps each one back to its source
            // name. For example, "views/loginpage.baml" becomes "views/loginpage.xaml". Other
            // entries, such as images, are dropped.
            return GetResourcePaths(assembly)
                   .Where(p => p.EndsWith(".baml"))
                   .Select(p => p.Replace(".baml", ".xaml"))
                   .ToArray();
        }

        /// <summary>
        /// 指定したアセンブリのリソースにすべてのパスを取得します。
        /// </summary>
        /// <param name="assembly">対象のアセンブリ。</param>
        /// <returns>取得したパスすべて。</returns>
        public static string[] GetResourcePaths(Assembly assembly)
        {
            using (var reader = GetEmbeddedResourceReader(assembly)) {
                // The reader is disposed once the keys are copied into an array, so the returned
                // paths do not depend on it.
                return reader.OfType<DictionaryEntry>().Select(e => (string)e.Key).ToArray();
            }
        }

        /// <summary>
        /// 指定したアセンブリに含まれる埋め込みリソースのリソース リーダを取得します。
        /// アセンブリにWPFアプリケーション用のリソースが含まれていない場合は
        /// GetResourcePathsメソッドとGetResourceXamlPathsメソッドはエラーを返します。
        /// </summary>
        /// <param name="assembly">対象のアセンブリ。</param>
        /// <returns>取得したリソース リーダ。</returns>
        public static ResourceReader GetEmbeddedResourceReader(Assembly assembly)
        {
            // 「.resources」だとリソースが見つからないので、「.g.resources」とする。
            var resourceName = assembly.GetName().Name + ".g.resources";
            // GetManifestResourceStream returns null when the resource is absent, and the
            // ResourceReader constructor then throws ArgumentNullException.
            Stream resourceFile = assembly.GetManifestResourceStream(resourceName);
            return new ResourceReader(resourceFile);
        }
    }
}
