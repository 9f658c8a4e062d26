Partial Class frmデータシート
    Inherits System.Windows.Forms.Form

    Friend WithEvents ColumnHeader229 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader230 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader231 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader232 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader233 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader234 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader235 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader236 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader237 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader238 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader239 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader240 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader241 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader242 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader243 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader244 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader245 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader246 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader247 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader248 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader249 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader250 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader251 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader252 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader253 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader254 As System.Windows.Forms.ColumnHeader
    Friend WithEvents L未使用1 As System.Windows.Forms.Label
    Friend WithEvents Cmnu体積 As System.Windows.Forms.MenuItem
    Friend WithEvents Cmnu面積 As System.Windows.Forms.MenuItem
    Friend WithEvents ColumnHeader255 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader256 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader257 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader258 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader259 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader260 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader261 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader262 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CMenuﾊﾞｰﾁｶﾙ As System.Windows.Forms.MenuItem
    Friend WithEvents ColumnHeader263 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader264 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader265 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader266 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader267 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader268 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader269 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader270 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader271 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader272 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader273 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader274 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader275 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader276 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader277 As System.Windows.Forms.ColumnHeader

End Class
