Partial Class MAConfig


End Class
