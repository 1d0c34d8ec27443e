Partial Class LORMETRO
    Inherits System.Windows.Forms.Form


End Class
