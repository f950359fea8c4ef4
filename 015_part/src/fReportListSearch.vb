' Declares the public class fレポート_検索条件指定 with an empty body, after importing two namespaces.
Imports FCLib.Classes.職員MasterInterface
Imports fcConst

Public Class fレポート_検索条件指定

End Class
