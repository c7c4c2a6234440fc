Partial Class GridPostaVysla
    Inherits GridPosta


End Class
