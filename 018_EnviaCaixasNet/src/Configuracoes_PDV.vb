Module Configuracoes_PDV



End Module
