Partial Class frmCuadranteHoras
    Inherits System.Windows.Forms.Form

    Friend WithEvents b262 As System.Windows.Forms.Button
    Friend WithEvents b261 As System.Windows.Forms.Button
    Friend WithEvents b252 As System.Windows.Forms.Button
    Friend WithEvents b251 As System.Windows.Forms.Button
    Friend WithEvents b242 As System.Windows.Forms.Button
    Friend WithEvents b241 As System.Windows.Forms.Button
    Friend WithEvents b232 As System.Windows.Forms.Button
    Friend WithEvents b231 As System.Windows.Forms.Button
    Friend WithEvents b222 As System.Windows.Forms.Button
    Friend WithEvents b221 As System.Windows.Forms.Button
    Friend WithEvents b352 As System.Windows.Forms.Button
    Friend WithEvents b351 As System.Windows.Forms.Button
    Friend WithEvents b342 As System.Windows.Forms.Button
    Friend WithEvents b341 As System.Windows.Forms.Button
    Friend WithEvents b332 As System.Windows.Forms.Button
    Friend WithEvents b331 As System.Windows.Forms.Button
    Friend WithEvents b322 As System.Windows.Forms.Button
    Friend WithEvents b321 As System.Windows.Forms.Button
    Friend WithEvents b312 As System.Windows.Forms.Button
    Friend WithEvents b311 As System.Windows.Forms.Button
    Friend WithEvents b302 As System.Windows.Forms.Button
    Friend WithEvents b301 As System.Windows.Forms.Button
    Friend WithEvents b292 As System.Windows.Forms.Button
    Friend WithEvents b291 As System.Windows.Forms.Button
    Friend WithEvents b422 As System.Windows.Forms.Button
    Friend WithEvents b421 As System.Windows.Forms.Button
    Friend WithEvents b412 As System.Windows.Forms.Button
    Friend WithEvents b411 As System.Windows.Forms.Button
    Friend WithEvents b402 As System.Windows.Forms.Button
    Friend WithEvents b401 As System.Windows.Forms.Button
    Friend WithEvents b392 As System.Windows.Forms.Button
    Friend WithEvents b391 As System.Windows.Forms.Button
    Friend WithEvents b382 As System.Windows.Forms.Button
    Friend WithEvents b381 As System.Windows.Forms.Button
    Friend WithEvents b372 As System.Windows.Forms.Button
    Friend WithEvents b371 As System.Windows.Forms.Button
    Friend WithEvents b362 As System.Windows.Forms.Button
    Friend WithEvents b361 As System.Windows.Forms.Button
End Class
