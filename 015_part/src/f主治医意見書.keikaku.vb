Partial Class f主治医意見書
    ''' <summary>The section panels 2 to 5 that c主治医意見書 switches between.</summary>
    Friend WithEvents Panel2, Panel3, Panel4, Panel5 As System.Windows.Forms.Panel
End Class
